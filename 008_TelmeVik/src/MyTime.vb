''' <summary>
''' A time-entry user control that keeps its inner text box in a fixed five-character "HH:mm"
''' layout, with blanks for missing digits and the colon always third. The Load handler stores the
''' box in tb, which every later handler relies on. Key presses are worked out by setTimeStr, which
''' edits one digit slot and picks the next caret spot. convertValidTimeStr then pads the result and
''' trims out-of-range parts. Up/Down step the hour or minute with wrap-around, and leaving the box
''' normalizes or blanks it. Every text change is passed on through _MyChange.
''' </summary>
Public Class MyTime
    ''' <summary>
    ''' Set on GotFocus so the next MouseUp can select all again after the click has placed the
    ''' caret; MouseEnter clears it.
    ''' </summary>
    Dim mIsFocus As Boolean
    Dim cPos As en.CaretPosition    'add-2005.02.17
    ''' <summary>
    ''' Assigned only in the Load handler.
    ''' </summary>
    Dim tb As TextBox

    '----[]-------2005.02.17--start-------------------------------
    Public Overrides Property Text() As String
        Get
            ' Returns text only when it parses as a date and neither the second hour digit nor the
            ' second minute digit is blank, so a partial entry such as "1 :30" reads as "".
            If IsDate(TextBox1.Text) Then
                If Mid(TextBox1.Text, 2, 1) <> " " And Mid(TextBox1.Text, 5, 1) <> " " Then
                    Return TextBox1.Text
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)

            If IsDate(Value) Then
                ' A parseable value is rewritten as 24-hour "HH:mm"; anything else becomes the
                ' blank template "  :  ".
                Me.TextBox1.Text = Format(CDate(Value), "HH:mm")
            Else
                Me.TextBox1.Text = "  :  "
            End If
        End Set
    End Property


    Private Sub MyTime_Load( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles MyBase.Load

        tb = Me.TextBox1

        ' The box takes the control's background only when that is Honeydew; any other colour
        ' gives a white box.
        If System.Drawing.Color.Honeydew = Me.BackColor Then
            tb.BackColor = Me.BackColor
        Else
            tb.BackColor = System.Drawing.Color.White
        End If
    End Sub

    Private Sub TextBox1_GotFocus( _
                        ByVal sender As Object, _
                        ByVal e As System.EventArgs) _
                        Handles TextBox1.GotFocus
        '------------------
        mIsFocus = True
        tb.SelectAll()
    End Sub

    '　グリッドコントロール配下にコントロールを配置した場合、
    '　セレクトしたセルからこのコントロールにフォーカスが移動した時には
    '　GotFocus，　LostFocus，　TextChanged，　イベントは発生するが、
    '  KeyDown，　KeyPress，　KeyUpイベントは発生しない。　Add-2005.01.24

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        '------------------------
        If (e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left) Then Exit Sub
        '-----add-start------2005.03.28---------------------------
        Dim pos As Integer
        Const keta1 As Integer = 0
        Const keta34 As Integer = 2
        Dim caretKeta As Integer = keta1
        ' The original caret is kept so Up/Down can put it back after the text is replaced.
        Dim caretPos As Integer = tb.SelectionStart
        Dim value As String     'add-20070416
        '----
        If tb.SelectionStart > 2 Then caretKeta = keta34

        ' Positions 0–2 step the hour and positions 3–5 step the minute. Blank digits read as 0
        ' through Val, so Up on "  :30" gives "01:30" and Down gives "23:30".
        If e.KeyCode = Keys.Up Then
            If caretKeta = keta1 Then
                Dim value1 As Integer

                value1 = CInt(Val(Mid(tb.Text, 1, 2))) + 1
                ' Wraps past the top, e.g. "23:45" with Up gives 24, which becomes 0, so the text
                ' is "00:45".
                If 23 < value1 Then value1 = 0
                tb.Text = String.Format("{0,2:00}", value1) & Mid(tb.Text, 3)
                tb.SelectionStart = caretPos
                e.SuppressKeyPress = True       'ad-20070416-[]
            Else
                Dim value1 As Integer

                ' Mid from position 4 takes everything after the colon as the minute.
                value1 = CInt(Val(Mid(tb.Text, 4))) + 1
                If 59 < value1 Then value1 = 0
                tb.Text = Mid(tb.Text, 1, 3) & String.Format("{0,2:00}", value1)
                tb.SelectionStart = caretPos
                e.SuppressKeyPress = True       'ad-20070416-[]
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If caretKeta = keta1 Then
                Dim value1 As Integer

                value1 = CInt(Val(Mid(tb.Text, 1, 2))) - 1
                If value1 < 0 Then value1 = 23
                tb.Text = String.Format("{0,2:00}", value1) & Mid(tb.Text, 3)
                tb.SelectionStart = caretPos
                e.SuppressKeyPress = True       'ad-20070416-[]
            Else
                Dim value1 As Integer

                value1 = CInt(Val(Mid(tb.Text, 4))) - 1
                If value1 < 0 Then value1 = 59
                tb.Text = Mid(tb.Text, 1, 3) & String.Format("{0,2:00}", value1)
                tb.SelectionStart = caretPos
                e.SuppressKeyPress = True       'ad-20070416-[]
            End If
        Else
            '-----add-end---------2005.03.28---------------------------

            pos = 0
            ' Right and Left are already gone by this point. The suppress flag is passed ByRef,
            ' and setTimeStr sets it for any key other than a digit, Backspace or Delete, so those
            ' keys are swallowed and the text is left alone.
            value = setTimeStr(e.KeyCode, e.SuppressKeyPress, pos)

            If Not e.SuppressKeyPress Then
                '-------------------
                value = convertValidTimeStr(value, pos)
                tb.Text = value
                Debug.Print("tb.text=" & tb.Text & " :" & value)
                tb.SelectionStart = pos
                tb.SelectionLength = 0
                ' The new text was already written above, so the key itself is suppressed to stop
                ' the box from inserting the character again.
                e.SuppressKeyPress = True

                ' After the last minute digit forms a valid time, focus moves on to the next
                ' control. Backspace and Delete are excluded so that edits ending at position 5
                ' keep focus.
                If pos = 5 And IsDate(value) Then
                    If (Not (e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete)) Then        'Add-20070321
                        Me.Parent.SelectNextControl(Me, True, True, True, True)
                    End If
                End If
            End If
        End If   'add-2005.03.28
    End Sub

    Private Sub TextBox1_LostFocus( _
                        ByVal sender As Object, _
                        ByVal e As System.EventArgs) _
                        Handles TextBox1.LostFocus
        '------------------
        If Not IsDate(tb.Text) Then
            ' Invalid or partial text is reset to the blank template when focus leaves; valid text
            ' is reformatted to two-digit "HH:mm".
            tb.Text = "  :  "
        Else
            tb.Text = Format(CDate(tb.Text), "HH:mm")
        End If
    End Sub

    Private Sub TextBox1_MouseEnter( _
                        ByVal sender As Object, _
                        ByVal e As System.EventArgs) _
                        Handles TextBox1.MouseEnter

        mIsFocus = False
    End Sub

    Private Sub TextBox1_MouseUp(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.MouseEventArgs) _
                                 Handles TextBox1.MouseUp
        '------------------
        If mIsFocus Then
            tb.SelectAll()
            mIsFocus = False
        End If
    End Sub

    '----add-start-------2005.02.17 -----------------------------------
    Private Function convertValidTimeStr(ByVal inTimeStr As String, _
                                         ByRef nextCaretPos As Integer) As String

        Dim val1 As String
        Dim val2 As String
        Dim value As Integer
        Dim valueX As Integer
        Dim outTimeStr As String

        Dim num As Integer
        ' Input is expected to be five characters with the colon third. Text with no colon at all
        ' collapses to the blank template.
        num = InStr(inTimeStr, ":")

        If 0 = num Then
            Return "  :  "
        End If

        Dim strtime As String = ""      '---Add-co-2006.07.06
        ' Realigns a colon found at position 1, 2 or 3 to position 3, padding or cutting to five
        ' characters. For example, "1:30" becomes " 1:30" and the six-character "12:534" from a
        ' minute insert becomes "12:53".
        If 1 = num Then
            strtime = "  :" & Mid(inTimeStr & "  ", 2, 2)
        ElseIf 2 = num Then
            strtime = " " & Mid(inTimeStr & "  ", 1, 4)
        ElseIf 3 = num Then
            strtime = Mid(inTimeStr & "  ", 1, 5)
        End If
        If "" <> strtime Then
            inTimeStr = strtime
            num = 3
        End If

        val1 = Mid(inTimeStr, 1, 2)
        value = Val(val1)
        ' A trailing blank counts as a pending tens digit, so "2 " is checked as 20.
        If " " = Mid(val1, 2, 1) Then
            value = value * 10
        End If

        val2 = Mid(inTimeStr, num + 1, 2)
        valueX = Val(val2)
        If " " = Mid(val2, 2, 1) Then
            valueX = valueX * 10
        End If

        'Timeで時が入っている場合
        If "  " = Mid(inTimeStr, 1, 2) Then
        Else
            ' An out-of-range hour keeps only its tens digit and sends the caret to the minutes.
            ' For example, "51" becomes 5, written as "05", with caret 3. An in-range hour keeps
            ' its original characters, blanks included.
            If 0 <= value And value <= 23 Then
            Else
                value = Fix(value / 10)
                val1 = String.Format("{0,2:00}", value)
                nextCaretPos = 3
            End If
        End If

        'Timeで分が入っている場合
        If "  " = Mid(inTimeStr, 4, 2) Then
        Else
            ' Same as the hour check with a limit of 59: "75" becomes "07" and the caret moves to
            ' 5.
            If 0 <= valueX And valueX <= 59 Then
            Else
                valueX = Fix(valueX / 10)
                val2 = String.Format("{0,2:00}", valueX)
                nextCaretPos = 5
            End If
        End If

        outTimeStr = val1 & ":" & val2
        Return outTimeStr
    End Function

    Private Function setTimeStr(ByVal key1 As Keys, _
                                ByRef isCancelKey As Boolean, _
                                ByRef nextCaretPos As Integer) As String

        Dim keta As en.CaretPosition

        ' Caret 2, right before the colon, is treated like caret 3, the first minute digit.
        Select Case tb.SelectionStart
            Case 0
                keta = en.CaretPosition.Keta1
            Case 1
                keta = en.CaretPosition.Keta2
            Case 2, 3
                keta = en.CaretPosition.Keta3
            Case 4
                keta = en.CaretPosition.Keta4
            Case 5
                keta = en.CaretPosition.EndOfData
        End Select

        Dim KeyName As String = ""

        'KeyName（数値または、BS，DEL　のみ有効とする）を設定
        If key1 = Keys.Back Then
            KeyName = "B"
        ElseIf key1 = Keys.Delete Then
            KeyName = "D"
        ElseIf (Keys.NumPad0 <= key1 And key1 <= Keys.NumPad9) Then
            ' Number-pad keys and top-row digit keys both map to the same digit character.
            KeyName = Mid("0123456789", key1 - Keys.NumPad0 + 1, 1)
        ElseIf (Keys.D0 <= key1 And key1 <= Keys.D9) Then
            KeyName = Mid("0123456789", key1 - Keys.D0 + 1, 1)
        Else
            isCancelKey = True
            Return ""
        End If

        'テキストボックスに入力されている選択範囲の長さを設定
        Dim selectionLength As Integer = tb.SelectionLength
        Dim setStr As String = ""
        Dim strDAT1 As String
        Dim value As Integer

        ' With a selection, every selected character is replaced by the matching character of the
        ' blank template, which keeps the colon. Backspace then acts as Delete. For example,
        ' "12:34" with the first two characters selected becomes "  :34".
        If selectionLength = 0 Then
            setStr = tb.Text
        Else
            If KeyName = "B" Then KeyName = "D"
            strDAT1 = "  :  "

            Dim i As Integer

            For i = 0 To Len(tb.Text) - 1
                If tb.SelectionStart <= i And i <= tb.SelectionStart + selectionLength - 1 Then
                    setStr = setStr & Mid(strDAT1, i + 1, 1)
                Else
                    setStr = setStr & Mid(tb.Text, i + 1, 1)
                End If
            Next
        End If

        '時の第１数字位置だった場合   0:
        If keta = en.CaretPosition.Keta1 Then
            ' At the first hour digit, Backspace does nothing and Delete shifts the second digit
            ' left. A digit is inserted in front and pushes the old first digit right, e.g.
            ' "12:34" plus 5 gives "51:34", which convertValidTimeStr turns into "05:34".
            nextCaretPos = 0
            If KeyName = "B" Then
                isCancelKey = True
                Return tb.Text
            ElseIf KeyName = "D" Then
                Return Mid(setStr, 2, 1) & " " & Mid(setStr, 3)
            Else
                nextCaretPos = 1
                Return KeyName & Mid(setStr, 1, 1) & ":" & Mid(setStr, 4, 2)
            End If
        End If
        '時の第２数字位置だった場合 　:0:
        If keta = en.CaretPosition.Keta2 Then
            ' A digit here overwrites the second hour digit only if the two-digit hour stays
            ' within 23. Otherwise the key is cancelled and the text is left unchanged. Backspace
            ' moves the second digit into the first slot.
            nextCaretPos = 1
            If KeyName = "B" Then
                nextCaretPos = 0
                Return Mid(setStr, 2, 1) & " " & Mid(setStr, 3)
            ElseIf KeyName = "D" Then
                Return Mid(setStr, 1, 1) & " " & Mid(setStr, 3)
            Else
                nextCaretPos = 3
                value = Val(Mid(setStr, 1, 1) & KeyName)
                If 0 <= value And value <= 23 Then
                Else
                    isCancelKey = True
                    Return tb.Text
                End If
                Return Mid(setStr, 1, 1) & KeyName & Mid(setStr, 3)
            End If
        End If
        '分の第１数字位置だった場合 　00:0
        If keta = en.CaretPosition.Keta3 Then
            ' A digit is inserted at the first minute slot and the rest shifts right, producing
            ' six characters for convertValidTimeStr to trim.
            nextCaretPos = 3
            If KeyName = "B" Then
                nextCaretPos = 1
                Return Mid(setStr, 1, 1) & " " & Mid(setStr, 3)
            ElseIf KeyName = "D" Then
                Return Mid(setStr, 1, 3) & Mid(setStr, 5) & " "
            Else
                nextCaretPos = 4
                Return Mid(setStr, 1, 3) & KeyName & Mid(setStr, 4)
            End If
        End If
        '分の第２数字位置だった場合 　00:00
        If keta = en.CaretPosition.Keta4 Then
            nextCaretPos = 4
            If KeyName = "B" Then
                nextCaretPos = 3
                Return Mid(setStr, 1, 3) & Mid(setStr, 5) & " "
            ElseIf KeyName = "D" Then
                Return Mid(setStr, 1, 4) & " "
            Else
                nextCaretPos = 5
                ' Overwrites the last minute digit when the two-digit minute stays within 59, and
                ' puts the caret at the end.
                value = Val(Mid(setStr, 4, 1) & KeyName)
                If 0 <= value And value <= 59 Then
                Else
                    isCancelKey = True
                    Return tb.Text
                End If
                Return Mid(setStr, 1, 4) & KeyName
            End If
        End If
        If keta = en.CaretPosition.EndOfData Then
            nextCaretPos = 4
            If KeyName = "B" Then
                Return Mid(setStr, 1, 4) & " "
            Else
                ' At the end of the text only Backspace works. Any other key is cancelled, so the
                ' string returned below is thrown away by KeyDown.
                isCancelKey = True
            End If
        End If
        Return "??:??"
    End Function


    '----add-end-------------2005.02.17 -----------------------------------

    Public Event _MyChange(ByVal sender As Object, _
                           ByVal e As System.EventArgs)

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Fires for every change to the inner box, including the rewrites done by the key, focus
        ' and Text handlers.
        RaiseEvent _MyChange(sender, e)
    End Sub
End Class
