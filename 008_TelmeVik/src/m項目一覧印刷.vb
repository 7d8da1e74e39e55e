''' <summary>
''' Prints a record whose form layout the program does not hold as a list: a title, the user and
''' the date it was made, then one framed row per item (item name, entered value) over as many
''' pages as it needs. Ticked boxes print as ○, unticked boxes and empty items are left out.
''' </summary>
Public Module m項目一覧印刷

    Public Sub Print項目一覧(ByVal タイトル As String, ByVal FK_利用者 As String, ByVal 作成年月日 As Date,
                            ByVal 項目 As List(Of KeyValuePair(Of String, String)), ByVal printWidth As Integer,
                            ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        Const 行高 As Integer = 40
        Dim 頁高 As Integer = m印刷処理.PrintableSize.Height
        If 頁高 <= 0 Then 頁高 = 2800
        Dim 見出し幅 As Integer = printWidth * 3 \ 10
        Dim 利用者名 As String = If("" = FK_利用者, "", mCashManager.Get利用者情報(FK_利用者).simei)

        Dim page As List(Of c印刷_Cell) = Nothing
        Dim top As Integer = 0
        For Each kv As KeyValuePair(Of String, String) In 項目
            If "" = kv.Value Then Continue For
            If page Is Nothing OrElse top + 行高 > 頁高 Then
                page = New List(Of c印刷_Cell)
                arg印刷データ.Add(page)
                add文字(page, タイトル, 0, 0, printWidth, 60, 14, en.印刷セル_テキスト印刷位置.センター, True)
                add文字(page, "利用者：" & 利用者名 & " 様", 0, 70, printWidth \ 2, 行高, 10, en.印刷セル_テキスト印刷位置.左寄せ, True)
                add文字(page, "作成年月日：" & If(mAdo.isNullDate(作成年月日), "", fc.d日付関係.和暦YMD(作成年月日, False)), printWidth \ 2, 70, printWidth \ 2, 行高, 10, en.印刷セル_テキスト印刷位置.右寄せ, True)
                top = 130
            End If
            add文字(page, kv.Key, 0, top, 見出し幅, 行高, 9, en.印刷セル_テキスト印刷位置.左寄せ, False)
            add文字(page, kv.Value, 見出し幅, top, printWidth - 見出し幅, 行高, 9, en.印刷セル_テキスト印刷位置.左寄せ, False)
            top += 行高
        Next
        If page Is Nothing Then
            page = New List(Of c印刷_Cell)
            arg印刷データ.Add(page)
            add文字(page, タイトル, 0, 0, printWidth, 60, 14, en.印刷セル_テキスト印刷位置.センター, True)
            add文字(page, "利用者：" & 利用者名 & " 様", 0, 70, printWidth, 行高, 10, en.印刷セル_テキスト印刷位置.左寄せ, True)
        End If
    End Sub

    ''' <summary>
    ''' One row of a plan print, as the plans' rows are drawn: the caption in a grey frame at the left,
    ''' the text wrapped in the frame beside it, a line every 35. A row that runs past the page's foot
    ''' goes on at the top of a new page; the page left is added to 頁リスト, page and top follow on.
    ''' </summary>
    Public Sub Print見出し行(ByVal 頁リスト As List(Of List(Of c印刷_Cell)), ByRef page As List(Of c印刷_Cell), ByRef top As Integer,
                             ByVal 見出し As String, ByVal 本文 As String, ByVal printWidth As Integer, Optional ByVal 見出し幅 As Integer = 420)
        Const 行高 As Integer = 35
        Dim 頁高 As Integer = m印刷処理.PrintableSize.Height
        If 頁高 <= 0 Then 頁高 = 2800
        Dim 見出し行() As String = m印刷処理.MakeSentence(見出し, (見出し幅 - 20) \ 42)
        Dim 本文行() As String = m印刷処理.MakeSentence(If(本文, ""), (printWidth - 見出し幅 - 20) \ 42)
        Dim n As Integer = Math.Max(見出し行.Length, 本文行.Length) - 1
        Dim i As Integer = 1
        Do
            Dim k As Integer = Math.Min(n - i + 1, (頁高 - top - 10) \ 行高)
            If k <= 0 Then
                頁リスト.Add(page)
                page = New List(Of c印刷_Cell)
                top = 100
                Continue Do
            End If
            Dim 枠 As New c印刷_Cell(page)
            With 枠
                .left = 0
                .top = top
                .width = 見出し幅
                .height = k * 行高 + 10
                .BackColor = mPrintBackColor_Gray
            End With
            With 枠.CellCopy(枠, page, en.印刷セル_コピー方向.右, 1)
                .width = printWidth - 見出し幅
                .BackColor = System.Drawing.Color.White
            End With
            For j As Integer = i To i + k - 1
                If j < 見出し行.Length Then add文字(page, 見出し行(j), 1, top + 5 + (j - i) * 行高, 見出し幅 - 2, 行高, 9, en.印刷セル_テキスト印刷位置.左寄せ, True)
                If j < 本文行.Length Then add文字(page, 本文行(j), 見出し幅 + 1, top + 5 + (j - i) * 行高, printWidth - 見出し幅 - 2, 行高, 9, en.印刷セル_テキスト印刷位置.左寄せ, True)
            Next
            top += 枠.height
            i += k
        Loop While i <= n
    End Sub

    ''' <summary>The item list of a record: every public field of its own class, in declaration order, formatted for print.</summary>
    Public Function Get項目(ByVal data As Object, ByVal 宣言型 As Type) As List(Of KeyValuePair(Of String, String))
        Dim ret As New List(Of KeyValuePair(Of String, String))
        For Each f As System.Reflection.FieldInfo In 宣言型.GetFields(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.DeclaredOnly)
            Dim v As Object = f.GetValue(data)
            Dim s As String = ""
            If TypeOf v Is Boolean Then
                s = If(CBool(v), "○", "")
            ElseIf TypeOf v Is Date Then
                If Not mAdo.isNullDate(CDate(v)) Then s = fc.d日付関係.和暦YMD(CDate(v), False)
            ElseIf TypeOf v Is Integer Then
                If Not mAdo.isNullInt(CInt(v)) Then s = CStr(v)
            ElseIf v IsNot Nothing Then
                s = CStr(v)
            End If
            ret.Add(New KeyValuePair(Of String, String)(f.Name, s))
        Next
        Return ret
    End Function

    Private Sub add文字(ByVal page As List(Of c印刷_Cell), ByVal s As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer,
                       ByVal size As Integer, ByVal 位置 As en.印刷セル_テキスト印刷位置, ByVal 枠なし As Boolean)
        Dim c As New c印刷_Cell
        page.Add(c)
        With c
            .FontSet(size, "ＭＳ ゴシック", False)
            .Text1 = s
            .TextAlignH = 位置
            .NoFrame = 枠なし
            .left = left
            .top = top
            .width = width
            .height = height
        End With
    End Sub
End Module
