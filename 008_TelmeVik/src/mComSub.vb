''' <summary>
''' Shared form helpers: collecting input controls, matching half-width kana rows, choosing a back
''' colour by office number, cleaning strings for file names and postal codes, and returning fixed
''' option lists.
''' </summary>
Friend Module mComSub

    Public Function GetChildControlsList(ByVal parent As Control, Optional ByVal isSetTagOnly As Boolean = True) As ArrayList
        Dim lst As New ArrayList
        ' Recurses into Panel, GroupBox, TabControl and TableLayoutPanel, whose TabPages are
        ' Panels too, and returns only leaf children, never the containers themselves. ListView is
        ' always excluded, and when isSetTagOnly is True a control needs a non-Nothing Tag.
        For Each ctl As Control In parent.Controls
            If TypeOf ctl Is Panel OrElse
                TypeOf ctl Is GroupBox OrElse
                TypeOf ctl Is TabControl OrElse
                TypeOf ctl Is TableLayoutPanel Then
                lst.AddRange(GetChildControlsList(ctl, isSetTagOnly))
            Else
                If isSetTagOnly = False OrElse Not ctl.Tag Is Nothing Then
                    If Not (TypeOf ctl Is ListView) Then
                        lst.Add(ctl)
                    End If
                End If
            End If
        Next
        Return lst
    End Function
    Public Function IsKanaYomi(ByVal yomiIndex As Integer, ByVal kanaYomi As String) As Boolean
        Dim ret As Boolean = True
        ' Index 2 to 11 selects a kana row, checked against the first character. Any other index
        ' returns True, and so does an empty reading, since InStr with an empty search string
        ' returns 1.
        If yomiIndex = 2 Then       'ア行
            If InStr("ｱｲｳｴｵ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 3 Then    'カ行
            If InStr("ｶｷｸｹｺ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 4 Then    'サ行
            If InStr("ｻｼｽｾｿ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 5 Then    'タ行
            If InStr("ﾀﾁﾂﾃﾄ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 6 Then    'ナ行
            If InStr("ﾅﾆﾇﾈﾉ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 7 Then    'ハ行
            If InStr("ﾊﾋﾌﾍﾎ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 8 Then    'マ行
            If InStr("ﾏﾐﾑﾒﾓ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 9 Then    'ヤ行
            If InStr("ﾔﾕﾖ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 10 Then   'ラ行
            If InStr("ﾗﾘﾙﾚﾛ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        ElseIf yomiIndex = 11 Then   'ワ行
            If InStr("ﾜｦ", Mid(kanaYomi, 1, 1)) = 0 Then ret = False
        End If
        Return ret
    End Function

    Public Function Get_居宅介護支援_Color(ByVal jigyosyoNo As String, ByVal Jigyosyo43 As String, ByVal jigyosyo46 As String) As Color
        ' The colour is light green unless the number is empty or equals either of the two
        ' comparison numbers, which give white.
        Dim retBackColor As Color = Color.FromArgb(224, 249, 219)
        If jigyosyoNo = "" Then
            retBackColor = Color.White
        ElseIf jigyosyoNo = Jigyosyo43 Then
            retBackColor = Color.White
        ElseIf jigyosyoNo = jigyosyo46 Then
            retBackColor = Color.White
        End If
        Get_居宅介護支援_Color = retBackColor
    End Function

    Public Function TrimCharForFileName(ByVal s As String) As String
        Dim ret As String = ""
        Dim i As Integer
        Dim c As String
        For i = 1 To Len(s)
            c = Mid(s, i, 1)
            ' Only these ten characters are dropped. For example, "a/b:c" becomes "abc".
            If c = "\" Then
            ElseIf c = ":" Then
            ElseIf c = "/" Then
            ElseIf c = "*" Then
            ElseIf c = "?" Then
            ElseIf c = "<" Then
            ElseIf c = ">" Then
            ElseIf c = vbCr Then
            ElseIf c = vbLf Then
            ElseIf c = vbTab Then
            Else
                ret = ret & Mid(s, i, 1)
            End If
        Next
        TrimCharForFileName = ret
    End Function

    Public Function TrimChar(ByVal s As String, Optional ByVal trimValue As String = " ") As String
        If Len(s) = 0 Then Return ""
        ' Only the last single character is compared, so a trimValue longer than one character
        ' never matches. For example, "12__" with "_" becomes "12".
        Do While Mid(s, Len(s)) = trimValue
            s = Mid(s, 1, Len(s) - 1)
            If Len(s) = 0 Then Exit Do
        Loop
        TrimChar = s
    End Function
    Public Function GetYubinNo(ByVal yno As String) As String
        ' Trailing underscores and hyphens are stripped, then a hyphen is inserted after three
        ' characters, so "1234567" becomes "123-4567". The result becomes "" when the hyphen-free
        ' string fails s文字関係.Is数値.
        Dim t As String = TrimChar(TrimChar(TrimChar(Trim(yno), "_"), "-"), "_")
        If InStr(t, "-") = 0 And Len(t) > 3 Then
            t = Mid(t, 1, 3) & "-" & Mid(t, 4)
        End If
        If Not s文字関係.Is数値(Replace(t, "-", ""), True, True) Then
            t = ""
        End If
        GetYubinNo = t
    End Function

    Public Function Get_中止理由() As String()

        ' The leading numbers skip 2, so array index and code differ; for example, index 1 holds
        ' "3.医療機関入院".
        Return Split("1.非該当/3.医療機関入院/4.死亡/5.その他/6.介護老人福祉施設入所/7.介護老人保健施設入所/8.介護療養型医療施設入院", "/")

    End Function

    Public Function Get_退所後の状況() As String()
        Return Split("1.居宅/3.医療機関入院/4.死亡/5.その他/6.介護老人福祉施設入所/7.介護老人保健施設入所/8.介護療養型医療施設入院", "/")
    End Function

    Public Function Get_入所前の状況() As String()
        Return Split("1.居宅/2.医療機関入院/3.介護老人福祉施設/4.介護老人保健施設/5.介護療養型医療施設/6.認知症対応型共同生活介護/7.特定施設入居者生活介護/8.その他", "/")
    End Function

End Module
