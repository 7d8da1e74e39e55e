''' <summary>
''' Implements a Japanese-era date entry box that keeps TextBox1 in a fixed 12-character layout
''' (era, year, month, day) and a drawn combo-style button that opens a MyDateForCalendar popup.
''' TextBox1_KeyDown never edits the text directly: it selects the characters a key should affect
''' and builds the whole new text with replaceSelectedValue. It then passes that text through
''' parseDate, stores the result in ValAfterKeyDown and the caret target in PosAfterKeyDown, and
''' lets the key press through. TextBox1_TextChanged then overwrites whatever the TextBox produced
''' with the stored text and caret. showDate and the _My日付 property move whole dates in and out. The
''' mouse handlers keep two flags that paintDateBtn reads to choose the button's drawn state.
''' </summary>
Public Class MyDate
    Private mPopupCalendar As Windows.Forms.Form

    ''' <summary>
    ''' Defaults to True; the constructor copies it onto PictureBox1, so the button is visible
    ''' unless _MyIsボタン表示 is later set to False.
    ''' </summary>
    Private mDateBtnDisp As Boolean = True

#Region "プロパティ"
    Public Property _MyIsボタン表示() As Boolean
        Get
            Return mDateBtnDisp
        End Get
        Set(ByVal value As Boolean)
            ' This value is stored and applied to the button's visibility.
            mDateBtnDisp = value
            PictureBox1.Visible = value
        End Set
    End Property

    Public Property _My日付() As DateTime
        'Get Method
        Get
            ' Any text IsDate cannot parse, such as the blank template or a half-typed date,
            ' yields DateTime's default value, because Nothing converts to that value for a
            ' DateTime return.
            If IsDate(TextBox1.Text) Then : Return CDate(TextBox1.Text)
            Else
                Return Nothing
            End If
        End Get
        'Set Method
        Set(ByVal value As DateTime)
            showDate(value)
        End Set
    End Property
#End Region

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        TextBox1.Text = initialValue
        PictureBox1.Visible = mDateBtnDisp
    End Sub

    ''' <summary>
    ''' The layout template is 12 characters long: 0–1 hold the era (two full-width spaces when
    ''' blank), 2 is a separator, 3–4 hold the year, 5 is 年, 6–7 the month, 8 月, 9–10 the day and 11
    ''' 日. The key handlers copy characters from here to blank out positions.
    ''' </summary>
    Private initialValue As String = "　　   年  月  日"
    ''' <summary>
    ''' A value that mAdo.isNullDate accepts resets the box to the blank template. Any other value
    ''' is shown as the text returned by fc.d日付関係.和暦YMD.
    ''' </summary>
    Private Sub showDate(ByVal value As DateTime)
        'テキストボックスに日付を表示
        If mAdo.isNullDate(value) Then
            TextBox1.Text = initialValue
        Else
            TextBox1.Text = fc.d日付関係.和暦YMD(value)
        End If
    End Sub


    ''' <summary>
    ''' Each branch either suppresses the key or sets the TextBox selection and records the full
    ''' replacement text and caret position. The key then reaches the TextBox, and TextChanged
    ''' replaces its result with the recorded text.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim selectionStart As Integer = TextBox1.SelectionStart
        Dim key As Integer
        Dim selectionLength As Integer = TextBox1.SelectionLength
        Dim selectedText As String = TextBox1.SelectedText
        Dim strNen As String

        key = e.KeyCode
        Dim valAfterBS As String = ""
        'テンキーの数字は数字キーとして扱う
        If Keys.NumPad0 <= key And key <= Keys.NumPad9 Then
            ' Maps the keypad onto the top-row codes so that later range checks see one set; for
            ' example, NumPad5 becomes D5.
            key = key - (Keys.NumPad0 - Keys.D0)
        ElseIf key = Keys.M Or key = Keys.T Or key = Keys.S Or key = Keys.H Then
            ' Era letters are accepted only with the caret at 0 or 1. They are mapped to D0–D3, so
            ' the digit branch hands them to setNengo as era choices.
            If selectionStart <= 1 Then
            Else
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If key = Keys.M Then : key = Keys.D0
            ElseIf key = Keys.T Then : key = Keys.D1
            ElseIf key = Keys.S Then : key = Keys.D2
            Else : key = Keys.D3
            End If
        End If

        PosAfterKeyDown = selectionStart
        ' The cleared value makes TextChanged do nothing for keys that pass through without a
        ' computed replacement, such as the arrow keys.
        ValAfterKeyDown = ""
        If key = Keys.Back Then
            If selectionLength = 0 Then
                If 0 = selectionStart Then
                    'カーソルが先頭にあるときは、入力テキスト無し、カーソル位置変わらず
                    e.SuppressKeyPress = True
                Else
                    ' Backspace at caret 1–3 clears the whole era plus the separator and returns
                    ' the caret to 0. For example, 昭和 at the start becomes two full-width spaces.
                    If 1 <= selectionStart And selectionStart <= 3 Then
                        '先頭から3桁入力カーソル位置から左へ1～3文字選択し
                        '初期値を代替入力して、カーソルは先頭に
                        TextBox1.SelectionStart = 0
                        TextBox1.SelectionLength = _MinValue(TextBox1.Text.Length, 3)
                        PosAfterKeyDown = 0
                        ValAfterKeyDown = replaceSelectedValue(initialValue)

                    Else
                        ' Inside or just after a digit field, the character left of the caret is
                        ' blanked. At 6, 9 or 12 the caret sits just after a label (年, 月 or 日), so
                        ' the step goes back two and blanks the last digit before it; caret 6
                        ' blanks index 4.
                        If _
                            selectionStart = 4 Or selectionStart = 5 Or selectionStart = 7 Or selectionStart = 8 Or _
                            selectionStart = 10 Or selectionStart = 11 _
                          Then
                            '前方1文字選択し初期値を代替入力、カーソル位置は1単位左へ
                            '4の位置ならカーソル位置は、3となる
                            TextBox1.SelectionStart = selectionStart - 1
                        Else
                            '2文字前の1文字を選択し初期値を代替入力、カーソル位置は2単位左へ
                            '6の位置ならカーソル位置は、4となる
                            TextBox1.SelectionStart = selectionStart - 2
                        End If
                        TextBox1.SelectionLength = 1
                        PosAfterKeyDown = TextBox1.SelectionStart
                        ValAfterKeyDown = replaceSelectedValue(initialValue)
                    End If
                End If
            Else
                ' With a selection, a start of 1 is widened to include index 0 so the era is
                ' cleared as a pair. A start of 2 moves to 3 with the same length, and a start
                ' just after a label moves one left. The selected positions are then blanked from
                ' the template.
                If selectionStart = 1 Then
                    '戻り位置は先頭
                    selectionStart = 0
                    TextBox1.SelectionStart = selectionStart
                    TextBox1.SelectionLength = selectionLength + 1

                ElseIf selectionStart = 2 Then
                    selectionStart = 3
                    TextBox1.SelectionStart = selectionStart
                    '選択は変わらない

                ElseIf _
                    selectionStart = 6 Or selectionStart = 9 Or selectionStart = 12 _
                  Then
                    '選択位置の一個前からカーソルを移動する
                    selectionStart = selectionStart - 1
                    TextBox1.SelectionStart = selectionStart
                End If
                PosAfterKeyDown = selectionStart
                ValAfterKeyDown = replaceSelectedValue(initialValue)
            End If
        ElseIf key = Keys.Delete Then
            If selectionLength = 0 Then
                ' Delete with no selection at caret 0 or 1 clears the era; at 2 (the separator) it
                ' is ignored.
                If 2 = selectionStart Then
                    'カーソルが年の後ろにあるときは、入力テキスト無し、カーソル位置変わらず
                    e.SuppressKeyPress = True
                Else
                    If selectionStart <= 2 Then
                        '先頭から3文字選択し
                        '初期値を代替入力、カーソルは先頭へ
                        TextBox1.SelectionStart = 0
                        TextBox1.SelectionLength = _MinValue(TextBox1.Text.Length, 3)
                        PosAfterKeyDown = 0
                        ValAfterKeyDown = replaceSelectedValue(initialValue)
                    ElseIf _
                        selectionStart = 5 Or selectionStart = 8 Or selectionStart = 11 _
                    Then
                        '前方1文字選択し初期値を代替入力、カーソル位置は1単位左へ
                        '5の位置なら、カーソルは4へ
                        TextBox1.SelectionStart = selectionStart - 1
                        TextBox1.SelectionLength = 1
                        PosAfterKeyDown = TextBox1.SelectionStart
                        ValAfterKeyDown = replaceSelectedValue(initialValue)
                    Else
                        'カーソル位置から右へ選択し初期値を代替入力、カーソル位置は変わらない
                        TextBox1.SelectionStart = selectionStart
                        ' At the start of a two-digit field, the second digit shifts left and a
                        ' space follows it. With the caret at 6 in 昭和 50年12月05日, the month becomes
                        ' "2 " and the text becomes 昭和 50年2 月05日.
                        If selectionStart = 3 Or selectionStart = 6 Or selectionStart = 9 Then
                            TextBox1.SelectionLength = 2
                            PosAfterKeyDown = TextBox1.SelectionStart
                            ValAfterKeyDown = replaceSelectedValue(Mid(initialValue, 1, selectionStart) & _
                                          Mid(TextBox1.Text, selectionStart + 2, 1) & " " & Mid(initialValue, selectionStart + 3))
                        Else
                            TextBox1.SelectionLength = 1
                            PosAfterKeyDown = TextBox1.SelectionStart
                            ValAfterKeyDown = replaceSelectedValue(initialValue)
                        End If

                    End If
                End If
            Else
                ' Same position adjustments as Backspace with a selection, except that a start of
                ' 1 moves to 0 without lengthening the selection.
                If selectionStart = 1 Then
                    '戻り位置は先頭
                    selectionStart = 0
                    TextBox1.SelectionStart = selectionStart
                ElseIf selectionStart = 2 Then
                    selectionStart = 3
                    TextBox1.SelectionStart = selectionStart
                ElseIf _
                    selectionStart = 6 Or selectionStart = 9 Or selectionStart = 12 Then
                    '選択位置の一個前からカーソルを移動する
                    selectionStart = selectionStart - 1
                    TextBox1.SelectionStart = selectionStart
                End If
                PosAfterKeyDown = TextBox1.SelectionStart
                ValAfterKeyDown = replaceSelectedValue(initialValue)
            End If
        ElseIf Keys.D0 <= key And key <= Keys.D9 Then
            '数字キーだったら文字列をMaskしながら入力
            If selectionStart <= 1 Then
                '年位置の入力
                If selectionLength > 0 Then
                    '複数文字選択時は先頭に選択を戻す。（消して)
                    If selectionStart = 1 Then
                        selectionStart = 0
                        selectionLength = selectionLength + 1
                    End If
                End If
                ' setNengo returns "" for the digits 4–9, so only era choices 0–3 (or M/T/S/H) are
                ' entered here; anything else is suppressed. With no selection, only the two era
                ' characters are replaced.
                strNen = setNengo(key)
                If strNen <> "" Then
                    If selectionLength = 0 Then
                        TextBox1.SelectionStart = 0
                        TextBox1.SelectionLength = _MinValue(TextBox1.Text.Length, 2)
                    Else
                        TextBox1.SelectionStart = selectionStart
                        TextBox1.SelectionLength = selectionLength
                    End If
                    '和暦年月日入力値を代替選択値として
                    ValAfterKeyDown = replaceSelectedValue(strNen & "   年  月  日")
                    '年を選択時、１桁でも日付の検証はできる
                    If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                        ValAfterKeyDown = valAfterBS
                    End If
                    ' After an era is chosen, the caret jumps past the separator to the first year
                    ' digit.
                    PosAfterKeyDown = 3

                Else
                    '年号以外は入力無し
                    e.SuppressKeyPress = True
                End If
            ElseIf selectionStart <= 3 Then
                '年始まり2桁の入力
                If _
                    (Mid(TextBox1.Text, 1, 2) = "明治" And Asc("0") <= key And key <= Asc("4")) Or _
                    (Mid(TextBox1.Text, 1, 2) = "大正" And Asc("0") <= key And key <= Asc("1")) Or _
                    (Mid(TextBox1.Text, 1, 2) = "昭和" And Asc("0") <= key And key <= Asc("6")) Or _
                    (Mid(TextBox1.Text, 1, 2) = "平成" And Asc("0") <= key And key <= Asc("3")) _
                    Then

                    ' If the digit can start a two-digit year in the current era, it goes to index
                    ' 3 with a blank at 4 and the caret waits at 4. The limits are 0–4 for 明治, 0–1
                    ' for 大正, 0–6 for 昭和 and 0–3 for 平成.
                    TextBox1.SelectionStart = 3
                    TextBox1.SelectionLength = 2

                    ValAfterKeyDown = replaceSelectedValue("　　 " & "0123456789".Substring(key - Asc("0"), 1) & " 年  月  日")
                    '年月日の入力値が正しくないときは、値を戻す
                    If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                        ValAfterKeyDown = valAfterBS
                    End If
                    PosAfterKeyDown = 4
                Else
                    TextBox1.SelectionStart = 3
                    TextBox1.SelectionLength = 2

                    ' Otherwise the digit is taken as a complete single-digit year, zero-padded
                    ' into 3–4, and the caret moves on to the month at 6. For example, 5 under 大正
                    ' gives 05.
                    ValAfterKeyDown = replaceSelectedValue("　　 0" & "0123456789".Substring(key - Asc("0"), 1) & "年  月  日")
                    '年月日の入力値が正しくないときは、値を戻す
                    If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                        ValAfterKeyDown = valAfterBS
                    End If
                    PosAfterKeyDown = 6
                End If

            ElseIf selectionStart <= 4 Then
                '年終わり1桁の入力（明治では無し）
                TextBox1.SelectionStart = 4
                TextBox1.SelectionLength = 1
                ' The second year digit fills index 4, and the caret skips 年 to land on 6.
                ValAfterKeyDown = replaceSelectedValue("　　  " & "0123456789".Substring(key - Asc("0"), 1) & "年  月  日")
                '年月日の入力値が正しくないときは、値を戻す
                If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                    ValAfterKeyDown = valAfterBS
                End If
                PosAfterKeyDown = 6

            ElseIf selectionStart <= 6 Then
                '月始まり2桁の入力
                If key <= 49 Then
                    '月の最初の入力は1か0
                    TextBox1.SelectionStart = 6
                    TextBox1.SelectionLength = 2

                    ' Key codes up to 49 are 0 or 1, which can start a two-digit month; they go to
                    ' index 6 and the caret stays at 7 for the second digit.
                    ValAfterKeyDown = replaceSelectedValue("　　   年" & "0123456789".Substring(key - Asc("0"), 1) & " 月  日")
                    '年月日の入力値が正しくないときは、値を戻す
                    If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                        ValAfterKeyDown = valAfterBS
                    End If
                    PosAfterKeyDown = 7
                Else
                    TextBox1.SelectionStart = 6
                    TextBox1.SelectionLength = 2

                    ' A 2–9 can only be a single-digit month, so it is stored as 0 plus the digit
                    ' and the caret skips to the day at 9.
                    ValAfterKeyDown = replaceSelectedValue("　　   年0" & "0123456789".Substring(key - Asc("0"), 1) & "月  日")
                    '年月日の入力値が正しくないときは、値を戻す
                    If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                        ValAfterKeyDown = valAfterBS
                    End If
                    PosAfterKeyDown = 9
                End If

            ElseIf selectionStart <= 7 Then
                '月終わり1桁の入力
                TextBox1.SelectionStart = 7
                TextBox1.SelectionLength = 1

                ' The second month digit fills index 7, and the caret skips 月 to 9.
                ValAfterKeyDown = replaceSelectedValue("　　   年 " & "0123456789".Substring(key - Asc("0"), 1) & "月  日")
                '年月日の入力値が正しくないときは、値を戻す
                If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                    ValAfterKeyDown = valAfterBS
                End If
                PosAfterKeyDown = 9

            ElseIf selectionStart <= 9 Then
                '日始まり2桁の入力
                If key <= 51 Then
                    '日の最初の入力は3,2,1か0
                    TextBox1.SelectionStart = 9
                    TextBox1.SelectionLength = 2

                    ' Key codes up to 51 are 0–3, which can start a two-digit day; the caret waits
                    ' at 10.
                    ValAfterKeyDown = replaceSelectedValue("　　   年  月" & "0123456789".Substring(key - Asc("0"), 1) & " 日")
                    '年月日の入力値が正しくないときは、値を戻す
                    If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                        ValAfterKeyDown = valAfterBS
                    End If
                    PosAfterKeyDown = 10
                Else
                    TextBox1.SelectionStart = 9
                    TextBox1.SelectionLength = 2

                    ' A 4–9 becomes a zero-padded day, and the caret moves to 12, the end of the
                    ' text.
                    ValAfterKeyDown = replaceSelectedValue("　　   年  月0" & "0123456789".Substring(key - Asc("0"), 1) & "日")
                    '年月日の入力値が正しくないときは、値を戻す
                    If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                        ValAfterKeyDown = valAfterBS
                    End If
                    PosAfterKeyDown = 12
                End If

            ElseIf selectionStart <= 10 Then
                '日終わり1桁の入力
                TextBox1.SelectionStart = 10
                TextBox1.SelectionLength = 1

                ' The second day digit fills index 10, and the caret goes to the end.
                ValAfterKeyDown = replaceSelectedValue("　　   年  月 " & "0123456789".Substring(key - Asc("0"), 1) & "日")
                '年月日の入力値が正しくないときは、値を戻す
                If parseDate(selectionStart, ValAfterKeyDown, valAfterBS) Then
                    ValAfterKeyDown = valAfterBS
                End If
                PosAfterKeyDown = 12
            Else
                ' Digits typed at the 日 label or beyond are dropped.
                e.SuppressKeyPress = True
            End If
        Else
            '数字キー以外は入力無視
            If Keys.ControlKey = e.KeyCode Or Keys.Left = e.KeyCode Or Keys.Right = e.KeyCode Or _
               Keys.Home = e.KeyCode Or Keys.End = e.KeyCode Then
                'カーソル移動キーはそのまま処理させる
                Exit Sub

            ElseIf Keys.A = e.KeyCode And e.Control Then
                '全部選択
                TextBox1.SelectionStart = 0
                ' Ctrl+A selects the whole text with ValAfterKeyDown left empty, so the TextBox's
                ' own handling stands.
                TextBox1.SelectionLength = TextBox1.Text.Length
                Exit Sub
            Else
                ' All other keys, including letters outside the era positions, are dropped.
                e.SuppressKeyPress = True
                Exit Sub
            End If
        End If

    End Sub

    'Windowsキーコード  0=明治 1=大正 2=昭和 3=平成
    Private Function setNengo(ByVal key As Int32) As String
        ' Takes either top-row digit codes or the raw letter codes, since Keys values for these
        ' keys equal their ASCII codes.
        Select Case key
            Case Asc("0"), Asc("M") : Return "明治"
            Case Asc("1"), Asc("T") : Return "大正"
            Case Asc("2"), Asc("S") : Return "昭和"
            Case Asc("3"), Asc("H") : Return "平成"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Walks the current text up to index 11. Positions inside the TextBox selection take the
    ''' pattern's character at the same index, and all other positions keep the current character,
    ''' so a pattern only needs to be right at the selected positions.
    ''' </summary>
    Private Function replaceSelectedValue(ByVal ptnValue As String) As String
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer
        With TextBox1
            For i = 0 To _MinValue(.Text.Length - 1, 11)
                If .SelectionStart <= i And i < .SelectionStart + .SelectionLength Then
                    sb.Append(Mid(ptnValue, (i + 1), 1))
                Else
                    sb.Append(Mid(.Text, (i + 1), 1))
                End If
            Next
        End With
        ' When the text was shorter than the pattern, the rest of the pattern is appended. With
        ' empty text the loop never runs, i stays 0, and the whole pattern is returned.
        If i <= ptnValue.Length Then
            While i < ptnValue.Length
                sb.Append(Mid(ptnValue, (i + 1), 1))
                i += 1
            End While
        End If
        Return sb.ToString
    End Function

    '選択文字列置き換えで、年月日として入力した値は妥当性のHITする値での入力か
    '戻り値がtrueの時のみ ansDateStr を置き換え後の値として扱える
    '   検証した年月日を置き換えた文字列の戻り値 

    Private Function parseDate(ByVal caretPos As Int32, _
                               ByVal inDateStr As String, _
                               ByRef ansDateStr As String) As Boolean
        ' Returns False to reject a keystroke's result. True comes either with the string
        ' unchanged as a partial entry or with a corrected date in ansDateStr.
        Dim isInputYear As Boolean = False
        Dim isInputMonth As Boolean = False
        Dim isInputDay As Boolean = False

        Dim error_mark_y As Int32
        Dim ryear As Int32
        Dim rmonth As Int32
        Dim rdate As Boolean = False
        Dim d As Date
        Dim ryymmdd As Int32 = 0
        Dim anchi As Int32 = 0

        ansDateStr = inDateStr

        ' The caret zones are 0–2 era, 3–5 year digits, 6–8 month digits and 9–11 day digits. Each
        ' flag marks the field being typed, and only that field's errors cause a False.
        isInputYear = (0 <= caretPos And caretPos <= 2)
        isInputMonth = (3 <= caretPos And caretPos <= 5)
        isInputDay = (6 <= caretPos And caretPos <= 8)
        rdate = (9 <= caretPos And caretPos <= 11)

        Dim tmpG As String = Mid(inDateStr, 1, 2)
        ' A blank or unknown era rejects only an era keystroke; edits to the other fields are
        ' still checked.
        If Not (tmpG = "明治" Or tmpG = "大正" Or tmpG = "昭和" Or tmpG = "平成") Then
            '和暦表示でないときは、本関数は適切年月日処理としない
            If isInputYear Then Return False
        End If

        ' A year that is not fully numeric or lies outside 1–64 is stored as -1. This rejects the
        ' keystroke only while the year is being typed.
        If Not (s文字関係.Is全部数字(Mid(inDateStr, 4, 2))) Then
            '入力途中
            ryear = -1
            If isInputMonth Then Return False
        Else
            ryear = Val(Mid(inDateStr, 4, 2))
            If Not (1 <= ryear And ryear <= 64) Then
                ryear = -1
                If isInputMonth Then Return False
            Else
                If isInputYear Then
                    If tmpG <> "" Then
                        ' Picking an era whose last year is below the typed year replaces the
                        ' whole date with that era's final day. For example, choosing 明治 over year
                        ' 50 gives 明治 45年07月29日.
                        If tmpG = "明治" And ryear > 45 Then
                            ansDateStr = "明治 45年07月29日"
                            Return True
                        End If
                        If tmpG = "大正" And ryear > 15 Then
                            ansDateStr = "大正 15年12月24日"
                            Return True
                        End If
                        If tmpG = "昭和" And ryear > 64 Then
                            ansDateStr = "昭和 64年01月07日"
                            Return True
                        End If
                    End If
                ElseIf isInputMonth Then
                    If tmpG <> "" Then
                        ' While year digits are typed, a year past the era's end is rejected
                        ' rather than corrected.
                        If tmpG = "明治" And ryear > 45 Then Return False
                        If tmpG = "大正" And ryear > 15 Then Return False
                        If tmpG = "昭和" And ryear > 64 Then Return False
                    Else
                    End If
                End If
            End If
        End If

        ' The month and day follow the same rule: invalid values become -1 and reject only a
        ' keystroke in their own field.
        If Not (s文字関係.Is全部数字(Mid(inDateStr, 7, 2))) Then
            rmonth = -1
            If isInputDay Then Return False
        Else
            rmonth = Val(Mid(inDateStr, 7, 2))
            If Not (1 <= rmonth And rmonth <= 12) Then
                rmonth = -1
                If isInputDay Then Return False

            End If
        End If

        If Not (s文字関係.Is全部数字(Mid(inDateStr, 10, 2))) Then
            error_mark_y = -1
            If rdate Then Return False
        Else
            error_mark_y = Val(Mid(inDateStr, 10, 2))
            If Not (1 <= error_mark_y And error_mark_y <= 31) Then
                error_mark_y = -1
                If rdate Then Return False
            End If
        End If

        'ここまで来た時点で、 year[  -1～64] month[   -1～12] day[    -1～31]

        If rdate Then
            ' While a day is typed, a day too large for a 30-day month or February is clamped. For
            ' example, 31 in month 04 becomes 30, and 30 in month 02 becomes 29. inDateStr is
            ' updated so that the later check sees the clamped text.
            If rmonth < 0 Then
                Return True
            ElseIf rmonth > 0 Then
                If rmonth = 4 Or rmonth = 6 Or _
                   rmonth = 9 Or rmonth = 11 Then
                    If error_mark_y > 30 Then
                        ansDateStr = Mid(tmpG & "　　", 1, 2) & _
                                     " " & Microsoft.VisualBasic.Right("  " & Format(_MaxValue(0, _
                                     ryear), "##"), 2) & "年" & Format(rmonth, "00") & "月30日"
                        inDateStr = ansDateStr
                        error_mark_y = 30
                    End If
                ElseIf rmonth = 2 Then
                    If error_mark_y > 29 Then
                        ansDateStr = Mid(tmpG & "　　", 1, 2) & _
                                     " " & Microsoft.VisualBasic.Right("  " & Format(_MaxValue(0, _
                                     ryear), "##"), 2) & "年" & Format(rmonth, "00") & "月29日"
                        inDateStr = ansDateStr
                        error_mark_y = 29
                    End If
                End If
                If tmpG = "" Or ryear < 0 Then
                    Return True
                End If
            End If
        End If

        ' While a month is typed, a missing year or day still allows the entry as partial.
        If isInputDay Then
            If rmonth < 1 Then
                Return False
            ElseIf tmpG = "" Or ryear < 1 Or error_mark_y < 1 Then
                Return True
            End If
        End If

        ' While year digits are typed, a non-numeric or out-of-range year was already refused
        ' above, so here ryear is at least 1.
        If isInputMonth Then
            If ryear < 1 Then
                Return False

            ElseIf tmpG = "" Then
                Return True
            End If
        End If

        ' Any field still missing with an era present means the entry is incomplete and is
        ' accepted as typed.
        If tmpG <> "" And (ryear < 1 Or rmonth < 1 Or error_mark_y < 1) Then
            Return True
        End If

        d = Nothing
        ' This restores the string with any day clamp made above, so only the era-bound results
        ' below replace it.
        ansDateStr = inDateStr
        ' When d日付関係.__Is和暦日付_MyDate内部用 accepts the assembled string, the entry stands as is.
        If d日付関係.__Is和暦日付_MyDate内部用(ansDateStr) Then
            Return True
        End If

        ' Packs year, month and day for comparison against era bounds. For example, 明治 01年09月08日
        ' packs to 10908, the bound below which 明治 dates are pulled up.
        ryymmdd = ryear * 10000 + rmonth * 100 + error_mark_y

        If tmpG = "明治" Then
            anchi = 10908
            If ryymmdd < anchi Then
                ansDateStr = "明治 01年09月08日"
                Return True
            End If
            ' Dates past an era's end roll into year 01 of the next era, keeping month and day.
            ' For example, 明治 45年08月01日 packs to 450801, which is over 450729, so it becomes 大正
            ' 01年08月01日. A date before an era's start moves to the previous era's last month with
            ' the typed day.
            anchi = 450729
            If ryymmdd > anchi Then
                ansDateStr = "大正 01年" & Format(rmonth, "00") & "月" & Format(error_mark_y, "00") & "日"
                Return True
            End If
        ElseIf tmpG = "大正" Then
            anchi = 10730
            If ryymmdd < anchi Then
                ansDateStr = "明治 45年07月" & Format(error_mark_y, "00") & "日"
                Return True
            End If
            anchi = 151224
            If ryymmdd > anchi Then
                ansDateStr = "昭和 01年" & Format(rmonth, "00") & "月" & Format(error_mark_y, "00") & "日"
                Return True
            End If
        ElseIf tmpG = "昭和" Then
            anchi = 11225
            If ryymmdd < anchi Then
                ansDateStr = "大正 15年12月" & Format(error_mark_y, "00") & "日"
                Return True
            End If
            anchi = 640107
            If ryymmdd > anchi Then
                ansDateStr = "平成 01年" & Format(rmonth, "00") & "月" & Format(error_mark_y, "00") & "日"
                Return True
            End If
        ElseIf tmpG = "平成" Then
            anchi = 10108
            If ryymmdd < anchi Then
                ansDateStr = "昭和 64年01月" & Format(error_mark_y, "00") & "日"
                Return True
            End If
        End If
        ' For a date the check rejects that crosses no era bound, the era, year and month are kept
        ' and the day becomes 28.
        ansDateStr = Mid(tmpG & "　　", 1, 2) & _
        " " & Format(_MaxValue(0, ryear), "00") & "年" & Format(rmonth, "00") & "月28日"
        Return True
    End Function

    ''' <summary>
    ''' This runs after the TextBox has applied the key itself. It discards that result in favour of
    ''' the value computed in KeyDown, truncated to the 12-character layout, and puts the caret at
    ''' the stored position.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If ValAfterKeyDown <> "" Then
            'キー検証した後でないとマイナスの桁にカーソルがなったままチェックなしで表示してしまう
            TextBox1.Text = Mid(ValAfterKeyDown, 1, 12)
            TextBox1.SelectionStart = PosAfterKeyDown
            TextBox1.SelectionLength = 0
        Else
        End If
    End Sub
    ''' <summary>
    ''' Both fields are written in KeyDown and read in TextChanged. ValAfterKeyDown is cleared at
    ''' the start of each KeyDown and before a calendar pick, which keeps TextChanged from replacing
    ''' text set those ways.
    ''' </summary>
    Private PosAfterKeyDown As Int32 'KeyDown後に必要なキャレットポジショニングの有効値
    Private ValAfterKeyDown As String 'KeyDown後に必要な代替値
#Region "カレンダーボタン"
    ''' <summary>
    ''' The popup opens on the date currently shown when it parses, or otherwise on d日付関係.当日().
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As System.EventArgs) Handles PictureBox1.Click
        Dim wTargetDay As DateTime
        wTargetDay = d日付関係.当日()
        If IsDate(TextBox1.Text) Then wTargetDay = CDate(TextBox1.Text)

        mPopupCalendar = New MyDateForCalendar(wTargetDay)

        Dim wPosSend As Point
        wPosSend = New Point(PictureBox1.Left, PictureBox1.Top)
        ' PictureBox1's position is in this control's coordinates, so it is converted to screen
        ' coordinates; adding Me.Height drops the popup just below the control.
        wPosSend = PointToScreen(wPosSend)

        mPopupCalendar.Left = wPosSend.X
        mPopupCalendar.Top = wPosSend.Y + Me.Height
        mPopupCalendar.ShowDialog(Me)
        If mPopupCalendar.DialogResult = Windows.Forms.DialogResult.OK Then
            ' ValAfterKeyDown is cleared first so that the TextChanged raised by showDate does not
            ' restore the last keyed text.
            ValAfterKeyDown = ""
            showDate(DirectCast(mPopupCalendar, MyDateForCalendar)._My選択日付)
        End If
        ' ShowDialog forms are not disposed when closed, so the popup is disposed here once its
        ' result has been read.
        mPopupCalendar.Dispose()
    End Sub

    ''' <summary>
    ''' Set by the mouse handlers, each of which invalidates the PictureBox so that paintDateBtn
    ''' redraws with the new state.
    ''' </summary>
    Private mIsDateBtnPushDown As Boolean = False
    Private mIsDateBtnFocus As Boolean = False

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        mIsDateBtnPushDown = True
        DirectCast(sender, Windows.Forms.PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        mIsDateBtnFocus = True
        DirectCast(sender, Windows.Forms.PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        mIsDateBtnPushDown = False
        mIsDateBtnFocus = False
        DirectCast(sender, Windows.Forms.PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        mIsDateBtnPushDown = False
        DirectCast(sender, Windows.Forms.PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        paintDateBtn(e.Graphics)
    End Sub

    ''' <summary>
    ''' The checks run in order of priority: pressed first, then hover drawn flat, then disabled,
    ''' then normal.
    ''' </summary>
    Private Sub paintDateBtn(ByVal g As Drawing.Graphics)
        Dim wBtnRect As Rectangle
        wBtnRect.X = 0
        wBtnRect.Y = 0
        ' Width and height are reduced by one so the button's right and bottom edges stay inside
        ' the PictureBox.
        wBtnRect.Width = PictureBox1.Width - 1
        wBtnRect.Height = PictureBox1.Height - 1
        If mIsDateBtnPushDown Then
            System.Windows.Forms.ControlPaint.DrawComboButton(g, wBtnRect, Windows.Forms.ButtonState.Pushed)
        ElseIf mIsDateBtnFocus Then
            System.Windows.Forms.ControlPaint.DrawComboButton(g, wBtnRect, Windows.Forms.ButtonState.Flat)
        ElseIf PictureBox1.Enabled = False Then
            System.Windows.Forms.ControlPaint.DrawComboButton(g, wBtnRect, Windows.Forms.ButtonState.Inactive)
        Else
            System.Windows.Forms.ControlPaint.DrawComboButton(g, wBtnRect, Windows.Forms.ButtonState.Normal)
        End If
    End Sub
#End Region
End Class
