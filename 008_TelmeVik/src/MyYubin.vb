' Keeps a postal code in TextBox1 in the fixed eight-character form "NNN-NNNN", rebuilding the
' text from a template on every change and moving the caret over the hyphen. When three digits and
' a hyphen are present, with or without four more digits, the code is looked up through
' fc.fcDll郵便番号辞書.GetJusyo. The returned parts fill the shared Address field and may be published
' through Searched. Reading Text strips the template's blanks, and writing it first normalises the
' value with zipValidFormat.
Imports System.Text

Public Class MyYubin
    Public Structure Yubin_Address
        Dim PrefectureKanji As String '都道府県
        Dim CityKanji As String        '市区町村
        Dim AreaKanji As String        'その他住所
    End Structure

    Public Address As Yubin_Address
    ''' <summary>
    ''' Reentry guard: TextChanged sets it while rewriting TextBox1, so the TextChanged raised by
    ''' that rewrite returns at once.
    ''' </summary>
    Private mIsChanging As Boolean = False '確認

    Private mPreChangeText As String
    Private mPreOrgPattern As String

    ''' <summary>
    ''' Set by GotFocus and cleared by the next MouseDown, so only the click that focuses the box
    ''' selects all of its text.
    ''' </summary>
    Private mIsGotFocus As Boolean = False
    Public Property _My郵便番号() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The mask's blanks are trimmed, and a text ending in the hyphen loses it, e.g. "123-    "
    ''' returns "123" and "   -    " returns "".
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Dim mTxt As String = Trim(TextBox1.Text)
            If "-" = mTxt Then mTxt = ""
            If 4 = mTxt.Length And Mid(mTxt, 4) = "-" Then mTxt = Mid(mTxt, 1, 3)
            Return mTxt
        End Get
        Set(ByVal value As String)
            TextBox1.Text = zipValidFormat(fc.s文字関係.Null2String(value))
        End Set
    End Property

    ''' <summary>
    ''' A digit in position 4 gets a hyphen put in front of it, and a hyphen is kept only in
    ''' position 4. Any other character ends the scan, and copying stops at eight characters. Only
    ''' lengths 3 and 8 are returned: "1234567" gives "123-4567", "123-" gives "123", and "12345"
    ''' (built as "123-45") gives "".
    ''' </summary>
    Private Function zipValidFormat(ByVal value As String) As String
        Dim zipstrBld As New StringBuilder
        For i As Integer = 1 To value.Length
            If IsNumeric(Mid(value, i, 1)) Then
                If i = 4 Then
                    zipstrBld.Append("-")
                End If
            Else
                If Mid(value, i, 1) = "-" And i = 4 Then
                Else
                    Exit For
                End If
            End If
            zipstrBld.Append(Mid(value, i, 1))
            If zipstrBld.Length = 8 Then
                Exit For
            End If
        Next
        If 4 = zipstrBld.Length And Mid(zipstrBld.ToString, 4) = "-" Then zipstrBld = New StringBuilder(Trim(Mid(zipstrBld.ToString, 1, 3)))
        If 3 = zipstrBld.Length Or 8 = zipstrBld.Length Then
            Return zipstrBld.ToString
        Else
            Return ""
        End If

    End Function
    Protected Overridable Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        mIsGotFocus = True
    End Sub
    Protected Overridable Sub TextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDown
        With Me.TextBox1
            If mIsGotFocus = True Then
                Debug.Print("MyYubin TextBox GotFocus!!!!!!")
                .SelectionStart = 0
                .SelectionLength = .Text.Length
                mIsGotFocus = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Digits from either key row, Left, Right and Back pass. Delete is blocked when the first
    ''' character is a hyphen, and a minus key is blocked unless the text is exactly three
    ''' characters long. Every other key is always suppressed.
    ''' </summary>
    Protected Overridable Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown

        Dim sb As New StringBuilder(TextBox1.Text)
        Dim textLength As Integer = sb.Length
        Dim pUnmatchidx As Integer   'True=1 false=2
        Dim p編集対象開始位置 As Integer
        Dim isNum数字なら0の時_True As Boolean = False '該当するキー動作の有無を表します
        p編集対象開始位置 = p編集対象開始位置 'dummy
        pUnmatchidx = pUnmatchidx 'dummy
        If (CInt(Keys.D0) <= e.KeyCode And e.KeyCode <= CInt(Keys.D9)) Then
            isNum数字なら0の時_True = True
            If pUnmatchidx = 0 Then
                pUnmatchidx = 1
            End If
        ElseIf (CInt(Keys.NumPad0) <= e.KeyCode And e.KeyCode <= CInt(Keys.NumPad9)) Then
            isNum数字なら0の時_True = True
            If pUnmatchidx = 0 Then
                pUnmatchidx = 1
            End If
        Else
            If e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Then
            ElseIf e.KeyCode = Keys.Delete Then
                If pUnmatchidx = 0 And Mid(sb.ToString, p編集対象開始位置 + 1, 1) = "-" Then
                    e.SuppressKeyPress = True
                    Exit Sub
                End If
            ElseIf e.KeyCode = Keys.Back Then
                If pUnmatchidx = 0 Then
                    If p編集対象開始位置 = 4 Then
                        p編集対象開始位置 = 2
                        pUnmatchidx = 2
                    End If
                End If
            ElseIf e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then 'OemMinus
                If 3 <> textLength Then
                    e.SuppressKeyPress = True
                    Exit Sub
                End If
            Else
                e.SuppressKeyPress = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' The result is always eight characters: input characters fill positions 1-3 and then 5-8 in
    ''' order, with digits copied and anything else left blank, and a hyphen in the input restarts
    ''' filling at position 5. Extra input is dropped, so "123-45678" becomes "123-4567" and a
    ''' pasted "1234567" becomes "123-4567".
    ''' </summary>
    Protected Overridable Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If mIsChanging = True Then
            Exit Sub
        End If

        mIsChanging = True

        Dim i As Integer
        Dim sb As New StringBuilder("   -    ")
        Dim txtstr As String = TextBox1.Text
        Dim pIdx As Integer = 1
        For i = 1 To sb.Length
            If Len(txtstr) < pIdx Then
                Exit For
            End If
            If "-" = Mid(sb.ToString, i, 1) Then
                Continue For
            End If
            If IsNumeric(Mid(txtstr, pIdx, 1)) Then
                sb.Remove(i - 1, 1)
                sb.Insert(i - 1, Mid(txtstr, pIdx, 1))
            ElseIf "-" = Mid(txtstr, pIdx, 1) Then
                i = 4
            End If
            pIdx = pIdx + 1
        Next
        '------------------カーソルの位置調整------------------
        Dim pSelstart As Integer = TextBox1.SelectionStart
        Dim pFlg_Cursor_Keyほぞん As Boolean
        TextBox1.Text = sb.ToString
        pFlg_Cursor_Keyほぞん = False
        ' A caret just before the hyphen is moved past it, unless the rebuild reproduced the
        ' previous text. For example, Backspace after "123-" in "123-4567" deletes the hyphen, the
        ' rebuild restores it with the caret at 3, and the caret stays there so the next Backspace
        ' removes the 3. This case also skips the lookup.
        If pSelstart < TextBox1.Text.Length - 1 Then
            If Mid(TextBox1.Text, (pSelstart + 1), 1) = "-" Then
                If sb.ToString = mPreChangeText And pSelstart > 0 Then
                    pFlg_Cursor_Keyほぞん = True
                Else
                    pSelstart = pSelstart + 1
                End If
            End If
        End If
        TextBox1.SelectionStart = pSelstart
        '------------------------------------------------------
        'address の初期化
        Address.PrefectureKanji = ""
        Address.CityKanji = ""
        Address.AreaKanji = ""

        '------------------------------------------------------

        txtstr = Trim(TextBox1.Text)
        ' And binds tighter than Or, so a trimmed "123-" or "123-4567" qualifies. The untrimmed
        ' text is what gets looked up.
        If Not pFlg_Cursor_Keyほぞん And IsNumeric(Mid(txtstr, 1, 1)) And IsNumeric(Mid(txtstr, 2, 1)) And IsNumeric(Mid(txtstr, 3, 1)) And Mid(txtstr, 4, 1) = "-" And (Len(txtstr) = 4 Or IsNumeric(Mid(txtstr, 5, 1)) And IsNumeric(Mid(txtstr, 6, 1)) And IsNumeric(Mid(txtstr, 7, 1)) And IsNumeric(Mid(txtstr, 8, 1))) Then
            Call searchYubinData(TextBox1.Text)

        End If
        mPreChangeText = TextBox1.Text
        mIsChanging = False
    End Sub
    Event Searched(sender As MyYubin, jusyoData As Yubin_Address)
    ''' <summary>
    ''' Elements 0, 1 and 2 of the tab-split result become prefecture, city and remaining address.
    ''' Address is updated even when Searched is not raised, and handlers receive a copy of the
    ''' structure.
    ''' </summary>
    Private Sub searchYubinData(ByVal zipCode As String)
        Dim aJyusyo() As String
        aJyusyo = Split(fc.fcDll郵便番号辞書.GetJusyo(zipCode, ""), vbTab)
        aJyusyo = fc.s文字関係.RedimPreserve(aJyusyo, 2)
        '                                                        都道府県名     市区町村名    その他住所名
        Address.PrefectureKanji = aJyusyo(0)
        Address.CityKanji = aJyusyo(1)
        Address.AreaKanji = aJyusyo(2)
        If aJyusyo(0) <> "" Then
            If Me.Visible AndAlso Me.Enabled Then
                RaiseEvent Searched(Me, Address)
            End If
        End If
    End Sub
End Class
