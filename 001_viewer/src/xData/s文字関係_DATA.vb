Namespace xData
    ''' <summary>
    ''' String helpers used through fc.s文字関係 (a value-type field, so no instance is created).
    ''' Widths are counted in Shift-JIS bytes: a half-width character is 1, a full-width one 2.
    ''' </summary>
    Public Structure s文字関係_DATA
        Private m未使用 As Byte

        Private Shared ReadOnly mSJIS As Encoding = Encoding.GetEncoding("Shift_JIS")

        Public Function LenB(ByVal value As String) As Integer
            If value Is Nothing Then Return 0
            Return mSJIS.GetByteCount(value)
        End Function
        Public Function ByteLengthFromString(ByVal value As String) As Integer
            Return LenB(value)
        End Function
        Public Function Null2String(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString
        End Function
        Public Function RepeatString(ByVal 回数 As Integer, ByVal 文字列 As String) As String
            Dim sb As New StringBuilder
            For i As Integer = 1 To 回数
                sb.Append(文字列)
            Next
            Return sb.ToString
        End Function
        ''' <summary>Copy with upper bound iDimCount; Nothing and new slots become "".</summary>
        Public Function RedimPreserve(ByVal s() As String, ByVal iDimCount As Integer) As String()
            Dim ret(iDimCount) As String
            For i As Integer = 0 To iDimCount
                ret(i) = If(s IsNot Nothing AndAlso i <= UBound(s), If(s(i), ""), "")
            Next
            Return ret
        End Function
        ''' <summary>Appends addStr unless the text already ends with it.</summary>
        Public Function AddTail(ByVal pInStr As String, Optional ByVal addStr As String = "\") As String
            pInStr = Null2String(pInStr)
            If pInStr.EndsWith(addStr) AndAlso pInStr <> "" Then Return pInStr
            Return pInStr & addStr
        End Function
        Public Function AppendYenChar(ByVal pInStr As String) As String
            Return AddTail(pInStr, "\")
        End Function
        ''' <summary>Joins with the separator after text already there (an empty 追加 still gets it: " " and "" give " And " for a condition list).</summary>
        Public Function connect文字列(ByVal 元 As String, ByVal 追加 As String, ByVal 区切 As String) As String
            If Null2String(元) = "" Then Return Null2String(追加)
            Return 元 & 区切 & Null2String(追加)
        End Function
        ''' <summary>Appends a line to 対象 in place; an empty line is kept as 空白時.</summary>
        Public Sub Append区切文字(ByRef 対象 As String, ByVal 追加 As String, ByVal 区切 As String, ByVal 空白時 As String)
            If Null2String(追加) = "" Then 追加 = 空白時
            対象 = If(Null2String(対象) = "", 追加, 対象 & 区切 & 追加)
        End Sub
        ''' <summary>Pads with spaces to a byte width (left-aligned unless is左寄せ is False); wider text stays.</summary>
        Public Function To文字列_半角文字数桁固定(ByVal 入力文字列 As String, ByVal 半角文字数 As Integer, Optional ByVal is左寄せ As Boolean = True) As String
            入力文字列 = Null2String(入力文字列)
            Dim pad As Integer = 半角文字数 - LenB(入力文字列)
            If pad <= 0 Then Return 入力文字列
            Return If(is左寄せ, 入力文字列 & Space(pad), Space(pad) & 入力文字列)
        End Function
        ''' <summary>
        ''' Keeps whole characters while the byte width fits. With the flag, an overflow replaces
        ''' the last kept character (two, when it is one-byte and the width is full) by "…" when more
        ''' than two were kept.
        ''' </summary>
        Public Function Mid_半角文字数指定(ByVal 入力文字列 As String, ByVal 半角文字数 As Integer, Optional ByVal is三点リーダ付加 As Boolean = False) As String
            Dim sb As New StringBuilder
            Dim width As Integer = 0
            For Each c As Char In Null2String(入力文字列)
                width += LenB(c)
                If width > 半角文字数 Then
                    If is三点リーダ付加 AndAlso sb.Length > 2 Then sb.Length -= If(LenB(sb(sb.Length - 1)) = 1 AndAlso width - LenB(c) = 半角文字数, 2, 1) : sb.Append("…")
                    Exit For
                End If
                sb.Append(c)
            Next
            Return sb.ToString
        End Function
        Public Function Mid_指定文字直前まで(ByVal 入力文字列 As String, ByVal 指定文字 As String) As String
            Dim i As Integer = InStr(入力文字列, 指定文字)
            Return If(i > 0, Mid(入力文字列, 1, i - 1), 入力文字列)
        End Function
        Public Function MidRight(ByVal 入力文字列 As String, ByVal 文字数 As Integer) As String
            Return Right(入力文字列, 文字数)
        End Function
        ''' <summary>ASCII digits with an optional leading "-"; empty text is not a number.</summary>
        Public Function Is数値(ByVal s As String, Optional ByVal is空白許可 As Boolean = True, Optional ByVal isマイナス許可 As Boolean = True) As Boolean
            s = Null2String(s)
            If is空白許可 Then s = Trim(s)
            If isマイナス許可 AndAlso s.StartsWith("-") Then s = s.Substring(1)
            Return s <> "" AndAlso Is全部数字(s)
        End Function
        ''' <summary>True when every character is 0-9 (so also for "").</summary>
        Public Function Is全部数字(ByVal 文字列 As String) As Boolean
            For Each c As Char In Null2String(文字列)
                If c < "0"c OrElse c > "9"c Then Return False
            Next
            Return True
        End Function

        ''' <summary>
        ''' Makes text safe for SQL literals and CSV fields: CRLF becomes Chr(11), a lone CR "&amp;r_",
        ''' a lone LF "&amp;l_", " "&amp;q_", , "&amp;c_" and ' "&amp;Q_". DecodeChar reverses it.
        ''' </summary>
        Public Function EncodeChar(ByVal 入力文字列 As String, Optional ByVal is変換 As Boolean = True) As String
            Return Null2String(入力文字列).Replace(vbCrLf, Chr(11)).Replace(vbCr, "&r_").Replace(vbLf, "&l_") _
                .Replace("""", "&q_").Replace(",", "&c_").Replace("'", "&Q_")
        End Function
        Public Function DecodeChar(ByVal 入力文字列 As String, Optional ByVal is変換 As Boolean = True) As String
            Return Null2String(入力文字列).Replace(Chr(11), vbCrLf).Replace("&r_", vbCr).Replace("&l_", vbLf) _
                .Replace("&q_", """").Replace("&c_", ",").Replace("&Q_", "'")
        End Function
        ''' <summary>Escapes the LIKE wildcards of SQL Server so the value matches literally.</summary>
        Public Function Replace_Like文_WildCard(ByVal value As String) As String
            Return Null2String(value).Replace("[", "[[]").Replace("%", "[%]").Replace("_", "[_]")
        End Function

        ''' <summary>Full-width, with katakana turned into hiragana.</summary>
        Public Function To全角ひらがな(ByVal 文字列 As String) As String
            Dim sb As New StringBuilder(StrConv(Null2String(文字列), VbStrConv.Wide))
            For i As Integer = 0 To sb.Length - 1
                If sb(i) >= "ァ"c AndAlso sb(i) <= "ヶ"c Then sb(i) = ChrW(AscW(sb(i)) - &H60)
            Next
            Return sb.ToString
        End Function
        ''' <summary>Half-width, with hiragana turned into half-width katakana.</summary>
        Public Function To半角カタカナ(ByVal 文字列 As String) As String
            Dim sb As New StringBuilder(Null2String(文字列))
            For i As Integer = 0 To sb.Length - 1
                If sb(i) >= "ぁ"c AndAlso sb(i) <= "ゖ"c Then sb(i) = ChrW(AscW(sb(i)) + &H60)
            Next
            Return StrConv(sb.ToString, VbStrConv.Narrow)
        End Function
        ''' <summary>Row of the kana index (ア行 = 2 … ワ行 = 11) of the first character, else 1.</summary>
        Public Function よみIndex(ByVal かな文字列 As String) As Integer
            Dim rows() As String = {"ｱｲｳｴｵ", "ｶｷｸｹｺ", "ｻｼｽｾｿ", "ﾀﾁﾂﾃﾄ", "ﾅﾆﾇﾈﾉ", "ﾊﾋﾌﾍﾎ", "ﾏﾐﾑﾒﾓ", "ﾔﾕﾖ", "ﾗﾘﾙﾚﾛ", "ﾜｦﾝ"}
            Dim c As String = Left(To半角カタカナ(Left(Null2String(かな文字列), 1)), 1)
            For i As Integer = 0 To rows.Length - 1
                If c <> "" AndAlso rows(i).Contains(c) Then Return i + 2
            Next
            Return 1
        End Function

        ''' <summary>
        ''' Wraps each line (split at splitChar) to mojiLen full-width characters (mojiLen * 2 bytes).
        ''' Index 0 is always "" and the lines start at 1; an empty line stays "" (vbCr when
        ''' isKaigyoChar). The last empty line is dropped on request when two or more lines remain.
        ''' With splitChar vbCrLf a lone LF splits as well: a break typed in a text box is one on Mono.
        ''' </summary>
        Public Function MakeSentence(ByVal inSentence As String, ByVal mojiLen As Integer, Optional ByVal splitChar As String = vbCrLf, Optional ByVal isKaigyoChar As Boolean = False, Optional ByVal is最終行の空行は無視する As Boolean = False) As String()
            Dim ret As New List(Of String) From {""}
            If splitChar = vbCrLf Then inSentence = Null2String(inSentence).Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            For Each line As String In Split(Null2String(inSentence), splitChar)
                If line = "" Then ret.Add(If(isKaigyoChar, vbCr, "")) : Continue For
                Do While line <> ""
                    Dim part As String = Mid_半角文字数指定(line, mojiLen * 2)
                    If part = "" Then part = Left(line, 1)
                    ret.Add(part)
                    line = line.Substring(part.Length)
                Loop
            Next
            If is最終行の空行は無視する AndAlso ret.Count > 2 AndAlso ret(ret.Count - 1) = "" Then ret.RemoveAt(ret.Count - 1)
            Return ret.ToArray
        End Function

        ''' <summary>
        ''' Address in two lines of at most i一行あたりの漢字文字数 full-width characters: postcode,
        ''' prefecture, city and address 1 on the first, address 2 on the second (or all on one).
        ''' What does not fit drops the prefecture, then the city.
        ''' </summary>
        Public Function 住所_2行分の編集(ByVal i郵便番号 As String, ByVal i都道府県 As String, ByVal i市区町村 As String, ByVal i住所1 As String, ByVal i住所2 As String, ByVal i一行あたりの漢字文字数 As Integer, ByVal iIs一行のみ As Boolean) As String()
            Dim max As Integer = i一行あたりの漢字文字数 * 2
            Dim heads() As String = {Trim(i都道府県) & Trim(i市区町村), Trim(i市区町村), ""}
            Dim line1 As String = "", line2 As String = ""
            For Each head As String In heads
                line1 = Trim(i郵便番号) & " " & head & Trim(i住所1)
                line2 = Trim(i住所2)
                If iIs一行のみ Then line1 &= line2 : line2 = ""
                If LenB(line1) > max Then
                    Dim fit As String = Mid_半角文字数指定(line1, max)
                    line2 = line1.Substring(fit.Length) & line2
                    line1 = fit
                End If
                If line2 = "" OrElse (Not iIs一行のみ AndAlso LenB(line2) <= max) Then Exit For
            Next
            Return New String() {line1, Mid_半角文字数指定(line2, max)}
        End Function
    End Structure
End Namespace
