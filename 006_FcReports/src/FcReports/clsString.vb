' Shared string helpers for fixed-width report output. Widths are counted in Shift-JIS bytes, so a
' full-width character takes two columns and a half-width one takes one. LenB and the
' width-limited Mid feed the padding, truncation and two-line address routines. The address
' routine calls a private line splitter up to three times, dropping first the prefecture and then
' the city until the text fits. EscapeChar holds both directions of a reversible escape for line
' breaks, quotes and commas, and is reached through EncodeChar and DecodeChar. The check-digit
' routine relies on Is全部数字 and ToInt.
Imports System.Text

Namespace FcReports
Public Class s文字関係

    Dim mMoji As String

    ''' <summary>
    ''' Accepts only ASCII digits, plus one leading "-" when allowed; surrounding spaces are trimmed
    ''' first when allowed. For example, " -12 " is True with the defaults, and "1.5" and "12a" are
    ''' False. An empty string, or one that is empty after trimming, is False.
    ''' </summary>
    Public Shared Function Is数値(ByVal s As String, Optional ByVal is空白許可 As Boolean = True, Optional ByVal isマイナス許可 As Boolean = True) As Boolean
        Dim i As Integer
        If is空白許可 = True Then
            s = Trim(s)
        End If

        If "" = s Then Return False
        For i = 1 To Len(s)
            If 1 = i Then
                If isマイナス許可 = True Then
                    If "-" = Mid(s, i, 1) Then
                        Continue For
                    End If
                End If
            End If
            If "0" <= Mid(s, i, 1) AndAlso Mid(s, i, 1) <= "9" Then
                '通過
            Else
                Return False
            End If
        Next i

        Return True
    End Function
    ''' <summary>
    ''' Shift-JIS gives one byte for half-width characters and two for full-width ones, so the byte
    ''' count serves as a column width.
    ''' </summary>
    Public Shared Function LenB(ByVal value As String) As Integer
        If value Is Nothing Then
            Return 0
        End If

        'Shift JISでのバイト数を求める
        Return System.Text.Encoding.GetEncoding("Shift-JIS").GetByteCount(value)
    End Function
    ''' <summary>
    ''' A count of zero or less gives "".
    ''' </summary>
    Public Shared Function RepeatString(ByVal leng As Integer, ByVal [str] As String) As String
        Dim sb As New StringBuilder
        For i As Integer = 1 To leng
            sb.Append([str])
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Returns a new array with upper bound iDimCount. It copies the overlapping elements, turning
    ''' Nothing into "", and pads any new slots with "", so no element is Nothing. A smaller
    ''' iDimCount truncates the array.
    ''' </summary>
    Public Shared Function RedimPreserve(ByVal s() As String, ByVal iDimCount As Integer) As String()
        Dim ny(iDimCount) As String
        For i1 As Integer = 0 To System.Math.Min(UBound(s), iDimCount)
            If s(i1) Is Nothing Then
                ny(i1) = ""
            Else
                ny(i1) = s(i1)
            End If
        Next
        For i2 As Integer = UBound(s) + 1 To iDimCount
            ny(i2) = ""
        Next
        Return ny
    End Function

    ''' <summary>
    ''' Pads with spaces up to the byte width: "ab" at width 5 gives "ab   ", or "   ab" when not
    ''' left-aligned. "あ" counts as 2 bytes, so it gets 3 spaces. Input already wider than the width
    ''' is returned whole, not cut.
    ''' </summary>
    Public Shared Function To文字列_半角文字数桁固定(ByVal 入力文字列 As String, ByVal 半角文字数 As Integer, Optional is左寄せ As Boolean = True) As String

        Dim 文字列幅 As Integer
        Dim s As String
        Dim sRepeat As String


        文字列幅 = s文字関係.LenB(入力文字列)
        If 文字列幅 > 半角文字数 Then Return 入力文字列

        sRepeat = s文字関係.RepeatString((半角文字数 - 文字列幅), " ")
        s = 入力文字列 + sRepeat
        If is左寄せ = False Then
            s = sRepeat + 入力文字列
        End If

        Return s
    End Function
    Public Shared Function Mid_半角文字数指定(ByVal 入力文字列 As String, ByVal 半角文字数 As Integer, Optional ByVal is文字数オーバー時に三点リーダを付加 As Boolean = False) As String
        Dim s As String = ""
        Dim iWidth As Integer = 0
        Dim i As Integer
        Dim sChar As String

        ' Asc gives a value above 255 or below 0 for double-byte characters, so those add 2 to the
        ' width and others add 1. For example, "あいう" at width 4 keeps "あい" and stops when "う"
        ' would reach 6.
        For i = 1 To Len(入力文字列)
            sChar = Mid(入力文字列, i, 1)
            If Asc(sChar) > 255 Or Asc(sChar) < 0 Then iWidth = iWidth + 1

            iWidth = iWidth + 1
            If 半角文字数 < iWidth Then
                If is文字数オーバー時に三点リーダを付加 Then
                    ' On overflow, the last kept character (two, when it is one-byte and the width is full) is
                    ' replaced by "…", but only when more than 2 characters were kept.
                    If 2 < Len(s) Then
                        If s文字関係.LenB(Mid(s, Len(s), 1)) = 1 AndAlso s文字関係.LenB(s) = 半角文字数 Then s = Mid(s, 1, Len(s) - 1)
                        s = Mid(s, 1, Len(s) - 1) & "…"
                    End If
                End If
                Exit For
            End If
            s = s & Mid(入力文字列, i, 1)
        Next

        Return s

    End Function
    ''' <summary>
    ''' Returns the text before the first occurrence of the marker, or the whole input when the
    ''' marker is absent; for example, ("abc-def", "-") gives "abc".
    ''' </summary>
    Public Shared Function Mid_指定文字直前まで(ByVal i入力文字列 As String, ByVal i指定文字 As String) As String
        If InStr(i入力文字列, i指定文字) > 0 Then
            i入力文字列 = Mid(i入力文字列, 1, InStr(i入力文字列, i指定文字) - 1)
        End If
        Return i入力文字列
    End Function
    ''' <summary>
    ''' Returns two lines: postal code, prefecture, city and address 1 on the first, and address 2
    ''' on the second. In one-line mode, address 2 is appended to the first line and the second line
    ''' must end up empty. Each later attempt rebuilds both strings from the trimmed inputs, because
    ''' the splitter changes them in place.
    ''' </summary>
    Public Shared Function 住所_2行分の編集(ByVal i郵便番号 As String, ByVal i都道府県 As String, ByVal i市区町村 As String, ByVal i住所1 As String, ByVal i住所2 As String, ByVal i一行あたりの漢字文字数 As Integer, ByVal iIs一行のみ As Boolean) As String()
        Dim is成功 As Boolean
        Dim sToriatukai As String
        Dim str_jyusyo_1 As String
        Dim str_jyusyo_2 As String

        Dim ary(1) As String

        sToriatukai = Trim(i郵便番号) & " " & Trim(i都道府県) & Trim(i市区町村) & Trim(i住所1)
        str_jyusyo_1 = Trim(i住所2)
        If iIs一行のみ Then
            sToriatukai = sToriatukai & str_jyusyo_1
            str_jyusyo_1 = ""
        Else
            str_jyusyo_1 = "" & str_jyusyo_1
        End If
        is成功 = s文字関係.住所_行編集sub(i一行あたりの漢字文字数, sToriatukai, str_jyusyo_1)

        '収まらない場合は、都道府県を省く
        If is成功 = False OrElse (iIs一行のみ AndAlso "" <> str_jyusyo_1) Then
            sToriatukai = Trim(i郵便番号) & " " & Trim(i市区町村) & Trim(i住所1)
            str_jyusyo_1 = Trim(i住所2)
            If iIs一行のみ Then
                sToriatukai = sToriatukai & str_jyusyo_1
                str_jyusyo_1 = ""
            Else
                str_jyusyo_1 = "" & str_jyusyo_1
            End If
            is成功 = s文字関係.住所_行編集sub(i一行あたりの漢字文字数, sToriatukai, str_jyusyo_1)

            If is成功 = False OrElse (iIs一行のみ AndAlso "" <> str_jyusyo_1) Then
                'それでも収まらない場合は、市区町村も省く
                sToriatukai = Trim(i郵便番号) & " " & Trim(i住所1)
                str_jyusyo_1 = Trim(i住所2)
                If iIs一行のみ Then
                    sToriatukai = sToriatukai & str_jyusyo_1
                    str_jyusyo_1 = ""
                Else
                    str_jyusyo_1 = "" & str_jyusyo_1
                End If

                is成功 = s文字関係.住所_行編集sub(i一行あたりの漢字文字数, sToriatukai, str_jyusyo_1)
                ' The third attempt's strings are returned whether or not they fit.
                If is成功 = False Then
                Else
                    If iIs一行のみ AndAlso "" <> str_jyusyo_1 Then
                    End If
                End If
            End If
        End If

        ReDim ary(1)
        ary(0) = sToriatukai
        ary(1) = str_jyusyo_1
        Return ary

    End Function
    Private Shared Function 住所_行編集sub(ByVal i一行あたりの漢字文字数 As Integer, ByRef io印刷_一行目 As String, ByRef io印刷_二行目 As String) As Boolean

        Dim s As String

        Dim is成功 As Boolean = False
        Dim sNokori As String = ""
        Dim str_jyusyo_2 As String = ""

        If s文字関係.LenB(io印刷_一行目) > (i一行あたりの漢字文字数 * 2) Then
            s = io印刷_一行目
            io印刷_一行目 = s文字関係.Mid_半角文字数指定(s, i一行あたりの漢字文字数 * 2)
            sNokori = Mid(s, Len(io印刷_一行目) + 1)
        End If

        '余った住所があったら、２行目に
        If "" <> sNokori Then
            str_jyusyo_2 = sNokori & io印刷_二行目
            If s文字関係.LenB(str_jyusyo_2) <= (i一行あたりの漢字文字数 * 2) Then
                io印刷_二行目 = str_jyusyo_2
                is成功 = True
            End If
        Else
            If s文字関係.LenB(io印刷_二行目) <= (i一行あたりの漢字文字数 * 2) Then
                is成功 = True
            Else
                io印刷_二行目 = s文字関係.Mid_半角文字数指定(io印刷_二行目, i一行あたりの漢字文字数 * 2)
            End If
        End If
        Return is成功

    End Function
    ''' <summary>
    ''' Only the last character is compared with addStr. An empty input returns addStr alone, for
    ''' example "" gives "\" and "C:\out" gives "C:\out\".
    ''' </summary>
    Public Shared Function AddTail(ByVal pInStr As String, Optional ByVal addStr As String = "\") As String
        If pInStr.Length = 0 Then
            Return addStr
        Else
            If Not (Mid(pInStr, Len(pInStr)) = addStr) Then
                Return pInStr & addStr
            Else
                Return pInStr
            End If
        End If
    End Function
    Public Shared Function AppendYenChar(ByVal pInStr As String) As String

        Return s文字関係.AddTail(pInStr, "\")

    End Function
    ''' <summary>
    ''' Converts the first character to half-width katakana and returns the index of the kana row
    ''' that holds it, from 2 for the ｱ row to 11 for the ﾜ row. For example, "さとう" gives "ｻ" and 4,
    ''' and "が" gives "ｶﾞ", whose first character ｶ gives 3. Empty input, characters that are not
    ''' kana, and small kana such as ｧ return 1.
    ''' </summary>
    Public Shared Function よみIndex(ByVal かな文字列 As String) As Integer

        Dim i As Integer
        Dim sa() As String = {"", _
                              "", _
                              "ｱｲｳｴｵ", _
                              "ｶｷｸｹｺ", _
                              "ｻｼｽｾｿ", _
                              "ﾀﾁﾂﾃﾄ", _
                              "ﾅﾆﾇﾈﾉ", _
                              "ﾊﾋﾌﾍﾎ", _
                              "ﾏﾐﾑﾒﾓ", _
                              "ﾔﾕﾖ", _
                              "ﾗﾘﾙﾚﾛ", _
                              "ﾜｦﾝ"}
        For i = 2 To (sa.Length - 1)
            If InStr(sa(i), Mid(s文字関係.To半角カタカナ(Mid(かな文字列, 1, 1)), 1, 1)) > 0 Then
                Return i
            End If
        Next i
        Return 1

    End Function
    Public Shared Function To半角カタカナ(ByVal 文字列 As String) As String
        Return StrConv(文字列, VbStrConv.Narrow Or VbStrConv.Katakana)
    End Function
    Public Shared Function To全角ひらがな(ByVal 文字列 As String) As String
        Return StrConv(文字列, VbStrConv.Wide Or VbStrConv.Hiragana)
    End Function
    Public Shared Function Null2String(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        Else
            Return value
        End If
    End Function
    ''' <summary>
    ''' Checks ASCII codes 48 to 57 only. An empty string passes, because the loop does not run.
    ''' </summary>
    Public Shared Function Is全部数字(ByVal 文字列 As String) As Boolean
        Dim i As Integer

        For i = 1 To 文字列.Length
            If 48 <= Asc(Mid(文字列, i, 1)) And Asc(Mid(文字列, i, 1)) <= 57 Then
            Else
                Return False
            End If
        Next

        Return True
    End Function
    ''' <summary>
    ''' Encode mode is always used; the optional flag is not passed on.
    ''' </summary>
    Public Shared Function EncodeChar(ByVal i入力文字列 As String, Optional ByVal is制御文字を通常の文字列に変換 As Boolean = True) As String
        Return EscapeChar(i入力文字列, True)

    End Function
    Public Shared Function DecodeChar(ByVal i入力文字列 As String, Optional ByVal is通常の文字列から制御文字に変換 As Boolean = True) As String
        Return EscapeChar(i入力文字列, False)
    End Function
    ''' <summary>
    ''' Encoding turns a CR LF pair into Chr(11), a lone CR into "&amp;r_", LF into "&amp;l_", "
    ''' into "&amp;q_", a comma into "&amp;c_" and ' into "&amp;Q_". For example, "a,b" &amp; vbCrLf
    ''' &amp; "c" gives "a&amp;c_b" &amp; Chr(11) &amp; "c". Decoding reverses this and turns
    ''' Chr(11) into vbCrLf. An "&amp;code_" sequence with an unknown code, or text left open by
    ''' "&amp;" at the end, is copied back literally.
    ''' </summary>
    Private Shared Function EscapeChar(ByVal i入力文字列 As String, Optional ByVal isData2DBorCsv As Boolean = False) As String
        If (i入力文字列 Is Nothing) Then
            Return ""
        End If

        Const CR As String = vbCr
        Const LF As String = vbLf
        Dim c As Char
        Dim sb As New StringBuilder()
        Dim isCRComplete As Boolean = False
        Dim isLogicMeetCaret As Boolean = False
        Dim preChar As String = ""

        For Each c In i入力文字列
            If isData2DBorCsv Then
                ' A CR is held back until the next character shows whether it starts a CR LF pair.
                If isCRComplete And c = LF Then
                    sb.Append(Chr(11))
                    isCRComplete = False
                    Continue For
                End If

                If isCRComplete Then isCRComplete = False : sb.Append("&r_")

                If c = CR Then
                    isCRComplete = True
                ElseIf c = LF Then
                    sb.Append("&l_")
                ElseIf c = """"c Then
                    sb.Append("&q_")
                ElseIf c = ","c Then
                    sb.Append("&c_")
                ElseIf c = "'"c Then
                    sb.Append("&Q_")
                Else
                    sb.Append(c)
                End If
            Else
                If (c = Chr(11)) Then
                    sb.Append(vbCrLf)
                ElseIf ((c = "_") And isLogicMeetCaret) Then

                    If (preChar = "r") Then
                        sb.Append(CR)
                    ElseIf (preChar = "l") Then
                        sb.Append(LF)
                    ElseIf (preChar = "q") Then
                        sb.Append(""""c)
                    ElseIf (preChar = "Q") Then
                        sb.Append("'"c)
                    ElseIf (preChar = "c") Then
                        sb.Append(","c)
                    Else
                        sb.Append("&"c)
                        sb.Append(preChar)
                        sb.Append(c)
                    End If
                    isLogicMeetCaret = False
                ElseIf (isLogicMeetCaret) Then
                    ' A second "&" before the closing "_" writes out the pending text and starts a
                    ' new sequence.
                    If (c = "&"c) Then
                        sb.Append("&"c)
                        sb.Append(preChar)
                        preChar = ""
                    Else
                        preChar &= c
                    End If
                Else

                    If (c = "&"c) Then
                        isLogicMeetCaret = True
                        preChar = ""
                    Else
                        sb.Append(c)
                    End If
                End If
            End If
        Next c

        ' Flushes state left at the end of the input: a pending CR in encode mode, or an unclosed
        ' "&" sequence in decode mode.
        If isData2DBorCsv And isCRComplete Then
            sb.Append("&r_")
        ElseIf (Not isData2DBorCsv And isLogicMeetCaret) Then
            sb.Append("&"c)
            sb.Append(preChar)
        End If

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Splits on splitChar and then wraps each piece at mojiLen*2 columns, counting a character as
    ''' 2 when it equals its full-width form. For example, with mojiLen 2, "あいう" becomes "あい" and
    ''' "う". Output lines start at index 1, and index 0 is always "". An empty piece gives "", or
    ''' vbCr when isKaigyoChar is set.
    ''' </summary>
    Public Shared Function MakeSentence(ByVal inSentence As String, ByVal mojiLen As Integer, Optional ByVal splitChar As String = vbCrLf, Optional ByVal isKaigyoChar As Boolean = False, Optional ByVal is最終行の空行は無視する As Boolean = False) As String()
        Const MAX_ROW As Integer = 1024
        Dim rows As String()
        ' There is room for 1024 output lines after slot 0; more raise an index error.
        Dim outSentence(MAX_ROW) As String
        Dim i, n, nMojiCharCount, nStartIdx, nLastIdx, nMojiLen, nLastSpaceIdx As Integer

        rows = Split(inSentence, splitChar)
        i = 0
        n = 0
        nMojiCharCount = 0
        nStartIdx = 0
        nLastIdx = 0
        nMojiLen = 0
        nLastSpaceIdx = 0
        For i = 0 To UBound(rows)
            nMojiCharCount = 0
            nStartIdx = 1
            nLastIdx = Len(rows(i))
            For n = nStartIdx To nLastIdx
                If Mid(rows(i), n, 1) = StrConv(Mid(rows(i), n, 1), VbStrConv.Wide) Then
                    nMojiLen = 2
                Else
                    nMojiLen = 1
                End If
                nMojiCharCount = nMojiCharCount + (nMojiLen)

                If mojiLen * 2 < nMojiCharCount Then
                    nLastSpaceIdx = nLastSpaceIdx + 1
                    outSentence(nLastSpaceIdx) = Mid(rows(i), nStartIdx, (n - nStartIdx))
                    nStartIdx = n
                    nMojiCharCount = nMojiLen
                End If
            Next

            If nMojiCharCount > 0 Then
                nLastSpaceIdx = nLastSpaceIdx + 1
                outSentence(nLastSpaceIdx) = Mid(rows(i), nStartIdx)
            Else
                nLastSpaceIdx = nLastSpaceIdx + 1
                If isKaigyoChar Then
                    outSentence(nLastSpaceIdx) = vbCr
                Else
                    outSentence(nLastSpaceIdx) = ""
                End If
            End If
        Next
        ReDim Preserve outSentence(nLastSpaceIdx)

        For n = 0 To (outSentence.Length - 1)
            If outSentence(n) Is Nothing Then
                outSentence(n) = ""
            End If
        Next

        If is最終行の空行は無視する Then
            ' The trailing empty line is dropped only when at least two lines follow slot 0. A
            ' vbCr line is not "" and is kept.
            If 2 < outSentence.Length Then
                If "" = outSentence(UBound(outSentence)) Then
                    ReDim Preserve outSentence(UBound(outSentence) - 1)
                End If
            End If
        End If

        Return outSentence
    End Function

    ''' <summary>
    ''' The last character is the supplied check digit. Moving left from the digit before it, digits
    ''' are weighted 2, 1, 2 and so on, and the two digits of each product are added. The expected
    ''' digit is the last digit of 10 minus the last digit of the sum. Returns that digit when it
    ''' differs from the supplied one, or "" when they match or the input is invalid. For example,
    ''' "18" gives product "02", sum 2, expected 8, so "" is returned; "17" returns "8".
    ''' </summary>
    Public Shared Function Checkチェックディジット計算_モジュラス10方式(ByVal i入力文字列 As String) As String
        Dim iId As Integer
        Dim iMultiple As Integer
        Dim iAddResult As Integer
        Dim iMultipleInt As String
        Dim sResult As String
        Dim sCheck As String
        If Len(i入力文字列) < 2 Then Return ""
        If s文字関係.Is全部数字(i入力文字列) = False Then Return ""

        sCheck = Mid(i入力文字列, Len(i入力文字列))

        iMultiple = 2
        iAddResult = 0
        For iId = (Len(i入力文字列) - 1) To 1 Step -1
            iMultipleInt = Format(s文字関係.ToInt(Mid(i入力文字列, iId, 1)) * iMultiple, "00")
            iAddResult = iAddResult + (s文字関係.ToInt(Mid(iMultipleInt, 1, 1)) + s文字関係.ToInt(Mid(iMultipleInt, 2, 1)))
            If 2 = iMultiple Then
                iMultiple = 1
            Else
                iMultiple = 2
            End If
        Next

        sResult = Format(iAddResult Mod 100, "00")
        ' Formatting as "00" and taking the second character makes a sum ending in 0 give 10,
        ' which yields check digit 0.
        sResult = Format(10 - (s文字関係.ToInt(Mid(sResult, 2, 1))), "00")
        If Mid(sResult, 2, 1) <> sCheck Then Return Mid(sResult, 2, 1)
        Return ""

    End Function
    ''' <summary>
    ''' Text with a decimal point keeps only its integer part, so the value is truncated: "12.7"
    ''' gives 12, and "-12.7" gives -12 when minus is allowed. Digit strings are padded and only
    ''' their last 9 digits are kept, so "1234567890" gives 234567890. Other text has its first 9
    ''' characters passed to Val, which reads the leading number and otherwise gives 0. Nothing
    ''' gives 0.
    ''' </summary>
    Public Shared Function ToInt(ByVal s As String, Optional ByVal isマイナス記号_許可 As Boolean = False) As Integer
        If s Is Nothing Then Return 0

        Dim sign As Integer = 1

        If InStr(s, ".") > 0 Then
            If isマイナス記号_許可 AndAlso "-" = Mid(s, 1, 1) Then
                sign = -1
                s = Mid(s, 2)
            End If
            s = Right("000000000" & Mid(s, 1, InStr(s, ".") - 1), 9)
            Return CInt(Val(s) * sign)
        End If

        If isマイナス記号_許可 Then
            If "-" = Mid(s, 1, 1) Then
                sign = -1
                s = Mid(s, 2)
            End If
        End If
        If s文字関係.Is数値(s) Then
            s = Right("000000000" & s, 9)
        Else
            s = Mid(s, 1, 9)
        End If
        Return CInt(Val(s) * sign)

    End Function

End Class
End Namespace
