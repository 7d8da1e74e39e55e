''' <summary>
''' A phone-number user control wrapping TextBox1. Writes to Text or _My電話番号 pass through
''' telValidFormat, which blanks the box if the value holds any character other than a digit, "-",
''' "." or ",". Reads return the box text through Null2String. The KeyDown handler filters typing:
''' digits and editing keys pass, and separator keys pass only at one position.
''' </summary>
Public Class MyTel

#Region "プロパティー"
    Public Property _My電話番号() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property
    Public Overrides Property Text() As String
        Get
            Dim tel As String = _
                fc.s文字関係.Null2String(Me.TextBox1.Text)

            Return tel
        End Get

        Set(ByVal value As String)
            Me.TextBox1.Text = telValidFormat(fc.s文字関係.Null2String(value))
        End Set
    End Property
#End Region
    ''' <summary>
    ''' 数値とマイナス符号 のみの文字列にする。
    ''' </summary>
    ''' <param name="value">電話番号の文字列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function telValidFormat(ByVal value As String) As String
        ' Any other character empties the whole value, so "03-1234" is kept but "03a" becomes "".
        ' An empty input skips the loop and comes back as "".
        For i As Integer = 1 To value.Length
            If IsNumeric(Mid(value, i, 1)) Then
            ElseIf Mid(value, i, 1) = "-" Or Mid(value, i, 1) = "." Or Mid(value, i, 1) = "," Then
            Else
                value = ""
                Exit For
            End If
        Next
        Return value
    End Function

    ''' <summary>
    ''' 数字と-記号のみを押すことができる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim no_supress As Boolean = False
        ' &H30-&H39 are the top-row digit keys (without Shift) and &H60-&H69 the keypad digits.
        If (&H30 <= e.KeyCode And e.KeyCode <= &H39) And Not e.Shift Then
            ''メイン数字列が押された。
            no_supress = True
        ElseIf (&H60 <= e.KeyCode And e.KeyCode <= &H69) Then
            ''テンキー数字列が押された。
            no_supress = True
        ElseIf (Keys.Delete = e.KeyCode Or _
                Keys.Back = e.KeyCode Or _
                Keys.Right = e.KeyCode Or _
                Keys.Left = e.KeyCode) Then
        ElseIf (Keys.Subtract = e.KeyCode Or _
                Keys.OemMinus = e.KeyCode Or _
                Keys.Oemcomma = e.KeyCode Or _
                Keys.Decimal = e.KeyCode Or _
                Keys.OemPeriod = e.KeyCode) Then
            ' A separator key is accepted only when exactly three characters are present, as after
            ' typing "090". At every other length it is dropped.
            If Me.TextBox1.TextLength <> 3 Then
                e.SuppressKeyPress = True
            End If
        Else
            ' Keys outside the listed groups, including shifted top-row digits, are swallowed
            ' before they reach the box.
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
