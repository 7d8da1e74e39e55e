''' <summary>
''' A RichTextBox that, in 改行 mode (on by default), turns off word wrap and inserts hard line breaks
''' whenever Text is set. Lines are measured in Shift_JIS bytes against a limit derived from the
''' control width and the font's width for あ.
''' </summary>
Public Class myRichTextBox
    Inherits System.Windows.Forms.RichTextBox

    Private kaigyo_Mode As Boolean = True
    Public Property KaigyoMode() As Boolean
        Get

            Return kaigyo_Mode
        End Get
        Set(ByVal value As Boolean)

            kaigyo_Mode = value
            ' Re-runs the setter on the current text. Switching the mode off keeps breaks that
            ' were already inserted, because they are part of MyBase.Text.
            Me.Text = MyBase.Text '改行モードを変えたとき，見た目を整える必要がある
        End Set
    End Property

    ''' <summary>
    ''' TEXTプロパティ        'ただし、shadowsではあかの初期設定としては利用できない
    ''' （改行モードの場合）TextBoxの領域をはみ出すような場合は改行してセットします．
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Property Text() As String
        Get

            Return MyBase.Text
        End Get
        Set(ByVal value As String)


            If kaigyo_Mode Then

                '本題
                Me.WordWrap = False '自動wordwrap禁止

                'ディスプレイのdpi20060428
                Dim p1 As New PictureBox
                Dim g As Graphics = p1.CreateGraphics()
                ' Limit = Width / width of あ × 2 / 72 × 96, rounded to Integer. For Width 300 and
                ' あ measuring 12, that is 300 / 12 × 2 / 72 × 96 ≈ 66.7, which becomes 67 bytes.
                MyBase.Text = InsertCrLf(value, Me.Width / g.MeasureString("あ", Me.Font).Width * 2 / 72 * 96)
                g.Dispose()
                p1.Dispose()
            Else
                MyBase.Text = value
            End If
        End Set
    End Property

    'strDataの途中に改行を挿入します
    Private Function InsertCrLf(ByVal strData As String, ByVal intBytes As Integer) As String
        Dim intLen As Integer = 0
        Dim intByte As Integer = 0
        Dim strSaveText As New System.Text.StringBuilder
        Dim strChar As String
        Dim i As Integer

        For i = 0 To strData.Length - 1
            strChar = strData.Substring(i, 1)

            '1文字を全角1、半角0.5として数える
            intByte = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(strChar)
            ' Only LF counts as an existing break; a CR just before it is dropped, the LF is
            ' written as Environment.NewLine and the count restarts.
            If strChar = vbLf Then
                strSaveText.Append(Environment.NewLine)
                intLen = 0
            ElseIf strChar = vbCr AndAlso i + 1 < strData.Length AndAlso strData.Substring(i + 1, 1) = vbLf Then
                'CRLFのCRは次のLFで改行するので読み飛ばす
            ElseIf intLen + intByte > intBytes Then
                strSaveText.Append(Environment.NewLine)
                strSaveText.Append(strChar)
                intLen = intByte
            Else
                strSaveText.Append(strChar)
                intLen += intByte
            End If
        Next
        Return strSaveText.ToString
    End Function
End Class
