' Collects tagged child controls through nested containers, checks a kana reading against a
' half-width kana row, picks a row colour from provider numbers, cleans text for file names and
' postal codes, and names service type codes. The functions share no state and can be called in
' any order.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Module mComSub


    '
    '   指定したTag値を持つコントロールを探す
    '   引数isSetTagOnly = trueならTagがnothing以外であること。
    '
    Public Function GetChildControlsList(ByVal parent As Control, Optional ByVal isSetTagOnly As Boolean = True) As ArrayList

        Dim list As New ArrayList

        For Each ctl As Control In parent.Controls

            ' Container controls are walked, not collected. A TabPage derives from Panel, so a
            ' TabControl's pages are walked too, and their children join the list depth-first.
            If TypeOf ctl Is Panel _
                Or TypeOf ctl Is GroupBox _
                Or TypeOf ctl Is TabControl _
                Or TypeOf ctl Is TableLayoutPanel Then
                list.AddRange(GetChildControlsList(ctl, isSetTagOnly))
            Else
                If isSetTagOnly = False OrElse ctl.Tag IsNot Nothing Then
                    ' ListView controls are left out whatever their Tag.
                    If TypeOf ctl Is ListView = False Then
                        list.Add(ctl)
                    End If
                End If
            End If
        Next

        Return list

    End Function

    ''' <summary>
    ''' Index 2 to 11 picks a half-width kana row (ｱ, ｶ … ﾜ), and the result is true when the first
    ''' character of kanaYomi is in that row. Any other index returns true. A voiced form such as ｶﾞ
    ''' starts with ｶ and matches. An empty string also returns true, because InStr finds an empty
    ''' search string at position 1.
    ''' </summary>
    Public Function IsKanaYomi(ByVal yomiIndex As Integer, ByVal kanaYomi As String) As Boolean

        Dim ret As Boolean = True

        If yomiIndex = 2 Then
            If InStr("ｱｲｳｴｵ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 3 Then
            If InStr("ｶｷｸｹｺ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 4 Then
            If InStr("ｻｼｽｾｿ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 5 Then
            If InStr("ﾀﾁﾂﾃﾄ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 6 Then
            If InStr("ﾅﾆﾇﾈﾉ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 7 Then
            If InStr("ﾊﾋﾌﾍﾎ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 8 Then
            If InStr("ﾏﾐﾑﾒﾓ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 9 Then
            If InStr("ﾔﾕﾖ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 10 Then
            If InStr("ﾗﾘﾙﾚﾛ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        ElseIf yomiIndex = 11 Then
            If InStr("ﾜｦ", Mid(kanaYomi, 1, 1)) = 0 Then
                ret = False
            End If
        End If


        Return ret
    End Function



    Public Function Get_居宅介護支援_Color(ByVal jigyosyoNo As String, ByVal Jigyosyo43 As String, ByVal jigyosyo46 As String) As System.Drawing.Color

        ' Light green is the default. A blank number, or one equal to either of the two given
        ' numbers, gets white.
        Dim ret_color As System.Drawing.Color = System.Drawing.Color.FromArgb(224, 249, 219)

        If jigyosyoNo = "" Then
            ret_color = System.Drawing.Color.White
        ElseIf jigyosyoNo = Jigyosyo43 Then
            ret_color = System.Drawing.Color.White
        ElseIf jigyosyoNo = jigyosyo46 Then
            ret_color = System.Drawing.Color.White
        End If

        Return ret_color

    End Function

    Public Function TrimCharForFileName(ByVal s As String) As String

        Dim i As Integer
        Dim one As String
        Dim ret As String = ""

        ' Drops backslash, colon, slash, asterisk, question mark, angle brackets, CR, LF and tab
        ' one character at a time and keeps the rest in order; "a/b:c" becomes "abc".
        For i = 1 To Len(s)
            one = Mid(s, i, 1)
            If one = "\" Then
            ElseIf one = ":" Then
            ElseIf one = "/" Then
            ElseIf one = "*" Then
            ElseIf one = "?" Then
            ElseIf one = "<" Then
            ElseIf one = ">" Then
            ElseIf one = vbCr Then
            ElseIf one = vbLf Then
            ElseIf one = vbTab Then
            Else
                ret = ret & Mid(s, i, 1)
            End If
        Next

        Return ret

    End Function

    Public Function TrimChar(ByVal s As String, Optional ByVal trimValue As String = " ") As String

        If Len(s) = 0 Then
            Return ""
        End If


        ' Only trailing copies are removed. Only a single-character trimValue can match, because
        ' Mid(s, Len(s)) is just the last character; "12__" with "_" gives "12".
        While Mid(s, Len(s)) = trimValue
            s = Mid(s, 1, Len(s) - 1)
            If Len(s) = 0 Then
                Exit While
            End If
        End While

        Return s

    End Function

    Public Function GetYubinNo(ByVal yno As String) As String

        Dim v As String

        ' 郵便No
        v = Trim(yno)
        ' Trailing mask characters go in this order: "123-____" loses the underscores, then the
        ' hyphen, leaving "123".
        v = TrimChar(v, "_")
        v = TrimChar(v, "-")
        v = TrimChar(v, "_")
        ' Seven digits "1234567" become "123-4567"; three or fewer digits get no hyphen.
        If InStr(v, "-") = 0 And Len(v) > 3 Then
            v = Mid(v, 1, 3) & "-" & Mid(v, 4)
        End If
        ' Anything not numeric once its hyphen is removed, including an empty string, comes back
        ' as "".
        If IsNumeric(Replace(v, "-", "")) = False Then
            v = ""
        End If

        Return v

    End Function

    Public Function Get_サービス種類名称(ByVal syurui As Integer) As String

        Dim ret As String = ""

        ' Codes not listed return an empty string.
        Select Case syurui
            Case 11
                ret = "訪問介護"
            Case 12
                ret = "訪問入浴"
            Case 13
                ret = "訪問看護"
            Case 14
                ret = "訪問リハビリテーション"
            Case 15
                ret = "通所介護"
            Case 16
                ret = "通所リハビリテーション"
            Case 17
                ret = "用具貸与"
            Case 21
                ret = "短期入所"
            Case 22
                ret = "短期療養"
            Case 23
                ret = "短期医療"
            Case 24
                ret = "介護予防短期入所"
            Case 25
                ret = "介護予防短期療養"
            Case 26
                ret = "介護予防短期医療"
            Case 61
                ret = "介護予防訪問介護"
            Case 62
                ret = "介護予防訪問入浴"
            Case 63
                ret = "介護予防訪問看護"
            Case 64
                ret = "介護予防訪問リハビリテーション"
            Case 65
                ret = "介護予防通所介護"
            Case 66
                ret = "介護予防通所リハビリテーション"
            Case 67
                ret = "介護予防用具貸与"
            Case 71
                ret = "夜間対応型訪問介護"
            Case 72
                ret = "認知症対応型通所介護"
            Case 73
                ret = "小規模多機能型居宅介護"
            Case 74
                ret = "介護予防認知症対応型通所介護"
            Case 75
                ret = "介護予防小規模多機能型居宅介護"
            Case 27
                ret = "特定施設入居者生活介護（短期利用）"
            Case 31
                ret = "居宅療養管理指導"
            Case 34
                ret = "介護予防居宅療養管理指導"
            Case 38
                ret = "認知症対応型共同生活介護（短期利用）"
            Case 39
                ret = "介護予防認知症対応型共同生活介護（短期利用）"
            Case 99
                ret = "保険外"
            Case 76
                ret = "定期巡回・随時対応型訪問介護看護"
            Case 77
                ret = "複合型サービス"
            Case 28
                ret = "地域密着型特定施設（短期利用）"
        End Select

        Return ret

    End Function

End Module
