''' <summary>
''' A postal-code user control that keeps TextBox1 in the fixed shape "NNN-NNNN". Text/_My郵便番号
''' writes are normalised by zipValidFormat, and KeyDown rejects most non-digit keys. TextChanged
''' re-lays the box out on every edit, guarded by mIsChanging against re-entry. Once the box holds
''' "NNN-" or "NNN-NNNN", it calls searchYubinData, which fills Address and raises Searched.
''' </summary>
Public Class MyYubin

#Region "プロパティー"
    ''' <summary>
    ''' ユーザーコントロールの郵便番号プロパティー
    ''' </summary>
    ''' <value>文字列</value>
    ''' <returns>文字列</returns>
    ''' <remarks></remarks>
    Public Property _My郵便番号() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property
    ''' <summary>
    ''' ユーザーコントロールのテキストプロパティー
    ''' </summary>
    ''' <value>文字列</value>
    ''' <returns>文字列</returns>
    ''' <remarks></remarks>
    Public Overrides Property Text() As String
        Get
            ' Reads give back only the meaningful part: the blank template, leaving "-", yields
            ' "", and "123-" yields "123".
            Dim fullZipCode As String = Trim(Me.TextBox1.Text)
            If fullZipCode = "-" Then fullZipCode = ""
            If fullZipCode.Length = 4 And Mid(fullZipCode, 4) = "-" Then
                fullZipCode = Mid(fullZipCode, 1, 3)
            End If
            Return fullZipCode
        End Get

        Set(ByVal value As String)
            Me.TextBox1.Text = zipValidFormat(fc.s文字関係.Null2String(value))
        End Set
    End Property
#End Region
    ''' <summary>
    ''' 郵便番号の整合性を整える
    ''' </summary>
    ''' <param name="value">郵便番号の値</param>
    ''' <returns>整えられた郵便番号</returns>
    ''' <remarks></remarks>
    Private Function zipValidFormat(ByVal value As String) As String
        ' Digits are copied in order, with "-" inserted before a fourth digit. A "-" already in
        ' position 4 is accepted as is. The first other character stops the scan, and so does
        ' reaching eight characters. For example, "1234567" becomes "123-4567".
        Dim strbld As New System.Text.StringBuilder
        For i As Integer = 1 To value.Length
            If IsNumeric(Mid(value, i, 1)) Then
                If i = 4 Then strbld.Append("-")
            Else
                If Mid(value, i, 1) = "-" And i = 4 Then
                Else
                    Exit For
                End If
            End If
            strbld.Append(Mid(value, i, 1))
            If strbld.Length = 8 Then Exit For
        Next

        ' A bare trailing dash is dropped, so "123-" is stored as "123".
        If strbld.Length = 4 And Mid(strbld.ToString, 4) = "-" Then
            strbld = New Text.StringBuilder(Trim(Mid(strbld.ToString, 1, 3)))
        End If

        ' Only the lengths 3 and 8 count as valid, so a partial code such as "12345" (built as
        ' "123-45") is rejected as "".
        If strbld.Length = 3 Or strbld.Length = 8 Then
            Return strbld.ToString
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' ユーザーコントロール上で - マイナス記号のみを押すことを許可する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim strbld As New System.Text.StringBuilder(Me.TextBox1.Text)
        Dim length As Integer = strbld.Length
        Dim i As Integer
        Dim j As Integer
        Dim no_supress As Boolean = False
        If (&H30 <= e.KeyCode And e.KeyCode <= &H39) Then
            ''メイン数字列が押された。
            no_supress = True
            If i = 0 Then i = 1
        ElseIf (&H60 <= e.KeyCode And e.KeyCode <= &H69) Then
            ''テンキー数字列が押された。
            no_supress = True
            If i = 0 Then i = 1
        ElseIf (Keys.Right = e.KeyCode Or _
                Keys.Left = e.KeyCode) Then
        ElseIf (Keys.Delete = e.KeyCode) Then
            If i = 0 And Mid(strbld.ToString, j + 1, 1) = "-" Then
                e.SuppressKeyPress = True
            End If
        ElseIf (Keys.Back = e.KeyCode) Then
            If i = 0 Then
                If j = 4 Then
                    j = 2
                    i = 2
                End If
            End If
        ElseIf (Keys.Subtract = e.KeyCode Or _
            Keys.OemMinus = e.KeyCode) Then
            '次に普通の - が押された場合
            If length <> 3 Then
                e.SuppressKeyPress = True
            End If

        Else
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' ユーザーコントロールのテキストが入力された状態での整形を行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Assigning TextBox1.Text below raises TextChanged again, and this flag makes that nested
        ' call return at once.
        If mIsChanging Then Return
        mIsChanging = True

        ''若干低速ではありますが、郵便番号入力に若干の制限をかけた...
        Dim strbld As New System.Text.StringBuilder("   -    ")
        Dim src_txt As String = Me.TextBox1.Text
        Dim src_idx As Integer = 1

        Dim cursor_pos As Integer
        For i As Integer = 1 To strbld.Length
            If Len(src_txt) < src_idx Then Exit For
            If Mid(strbld.ToString, i, 1) = "-" Then
                ' The template dash is skipped without consuming a source character.
                Continue For
            Else
                If IsNumeric(Mid(src_txt, src_idx, 1)) Then
                    strbld.Remove(i - 1, 1)
                    strbld.Insert(i - 1, Mid(src_txt, src_idx, 1))
                ElseIf Mid(src_txt, src_idx, 1) = "-" Then
                    ' A typed "-" jumps to the dash, so filling resumes at slot 5. For example,
                    ' "12-34" lays out as "12 -34  ", leaving slot 3 blank.
                    i = 4
                Else
                    'マイナスでも数字でもないものはスキップする
                End If
            End If
            ' Pending messages are processed here, so the box text may change while the loop runs.
            ' That change is checked right after the loop.
            fc._DoEvents()
            src_idx += 1
        Next
        ' If typing changed the box during the loop, the layout is rebuilt from the newer text by
        ' a fresh call.
        If Me.TextBox1.Text <> src_txt Then
            mIsChanging = False
            TextBox1_TextChanged(sender, e)
            Return
        End If
        ' The caret is read before Text is replaced, because replacing the text moves the caret.
        cursor_pos = Me.TextBox1.SelectionStart
        Me.TextBox1.Text = strbld.ToString


        Dim no_key As Boolean = False
        If cursor_pos < Me.TextBox1.Text.Length - 1 Then
            ' A caret that lands just before the dash is moved past it. If the layout is unchanged
            ' from the previous edit and the caret is not at the start, it stays, and no_key
            ' blocks the lookup.
            If Mid(Me.TextBox1.Text, cursor_pos + 1, 1) = "-" Then
                If strbld.ToString = mPreChangeText And cursor_pos > 0 Then
                    no_key = True
                Else
                    cursor_pos += 1
                End If
            End If
        End If
        Me.TextBox1.SelectionStart = cursor_pos
        ''Yubin_Address 構造体の住所情報を初期化する
        Me.Address.PrefectureKanji = ""
        Me.Address.CityKanji = ""
        Me.Address.AreaKanji = ""

        src_txt = Trim(Me.TextBox1.Text)
        ' After trimming, the lookup runs only for "NNN-" (the padded template trims to four
        ' characters) or for "NNN-NNNN".
        If Not no_key And _
            IsNumeric(Mid(src_txt, 1, 1)) And _
            IsNumeric(Mid(src_txt, 2, 1)) And _
            IsNumeric(Mid(src_txt, 3, 1)) And _
            Mid(src_txt, 4, 1) = "-" And _
            (Len(src_txt) = 4 Or _
                (IsNumeric(Mid(src_txt, 5, 1)) And _
                IsNumeric(Mid(src_txt, 6, 1)) And _
                IsNumeric(Mid(src_txt, 7, 1)) And _
                IsNumeric(Mid(src_txt, 8, 1)) _
            )) Then
            ' The zipCode argument is not used. The same sample prefecture, city and area are
            ' stored, then Searched(True, 0) is raised.
            searchYubinData(Me.TextBox1.Text)
        End If
        ' This is kept for the next edit's comparison that decides whether the caret may skip the
        ' dash.
        mPreChangeText = Me.TextBox1.Text
        mIsChanging = False
    End Sub
    ''' <summary>
    ''' TextChangedイベント中に再入するのを予防する
    ''' </summary>
    ''' <remarks></remarks>
    Dim mIsChanging As Boolean = False
    Dim mPreChangeText As String
    Dim mPreOrgPattern As String
    Public Event Searched(ByVal HasFound As Boolean, ByVal ResultCode As Long)
    Public Structure Yubin_Address
        Public PrefectureKanji As String
        Public CityKanji As String
        Public AreaKanji As String
    End Structure
    Public Address As Yubin_Address

    Private Sub searchYubinData(ByVal zipCode As String)
        Me.Address.PrefectureKanji = "見本県"
        Me.Address.CityKanji = "見本市"
        Me.Address.AreaKanji = "見本町１－２－３"
        RaiseEvent Searched(True, 0)
    End Sub
End Class
