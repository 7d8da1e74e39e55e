''' <summary>
''' Holds a shared Shift_JIS encoding and uses it for two string checks: whether any of several
''' search strings appears in a text, and whether a text is entirely half-width.
''' </summary>
Public Module mFcTool共通処理
    Private sjisEnc As System.Text.Encoding =
       System.Text.Encoding.GetEncoding("Shift_JIS")

    '''---------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 指定した文字列に特定文字が含まれているかを確認します。
    ''' </summary>
    ''' <param name="i文字列">テキストボックスより取り込んだ文字列</param>
    ''' <param name="i検索文字群">検索に使用する文字の配列</param>
    ''' <returns>特定文字のいずれかが含まれていれば true を、含まれていなければ false を返します。</returns>
    '''---------------------------------------------------------------------------------------------------------
    Public Function Is文字列確認(ByVal i文字列 As String, ByVal i検索文字群 As String()) As Boolean
        Dim MozjiArrir As String

        ' Returns at the first match, so an empty search array gives False, and an empty-string
        ' element matches any text.
        For Each MozjiArrir In i検索文字群
            If i文字列.Contains(MozjiArrir) Then
                Return True
            End If
        Next
        Return False
    End Function
    '''---------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 指定した文字列が半角であるかを確認します。
    ''' </summary>
    ''' <param name="str">半角であるか確認する文字列</param>
    ''' <returns>半角なら true、半角でないなら false を返します。</returns>
    '''---------------------------------------------------------------------------------------------------------
    Public Function Is半角(ByVal str As String) As Boolean
        Dim len As Integer = sjisEnc.GetByteCount(str)
        ' Half-width characters take one Shift_JIS byte and full-width ones take two, so "ｱA"
        ' gives 2 bytes for 2 characters (True), while "あA" gives 3 bytes for 2 (False).
        Return len = str.Length
    End Function
End Module
