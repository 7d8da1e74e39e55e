' Builds the header block of the form 4 visiting-nursing cost statement as a chain of c印刷_Cell
' layout records for pdList. The block covers the frame and title, codes, insurance categories,
' public-expense rows, patient details, notes, insurer number, benefit ratio, and the station's
' address and names. Only the first cell is added directly. Each later cell is returned by
' CellCopy from the previous one, with a direction of same position, right or down, and then has
' only the differing properties set, so statement order fixes the layout. Values come from iData,
' and one branch also reads a checkbox on クライアントForm.
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

    ''' <summary>
    ''' The form whose chk給付率 checkbox is read while the benefit ratio is drawn; it has to be
    ''' assigned before Print様式第四_Header runs, or reading it throws NullReferenceException.
    ''' </summary>
    Private Property クライアントForm As f請求_医療保険請求

    ''' <summary>
    ''' Appends the header cells for one statement, reading patient, insurer and station fields from
    ''' iData; it may assign iData.給付割合 before reading it (see the benefit-ratio part).
    ''' </summary>
    Public Sub Print様式第四_Header( _
            ByVal iData As cデータ_医療_保険請求, _
            ByRef pdList As List(Of c印刷_Cell))

        ' Outer frame at the origin with a bold border, 2700 high and 1780 wide; the vertical 様式第四
        ' label below is placed at left 1780, just past this width.
        Dim pdCell As New c印刷_Cell
        pdList.Add(pdCell)
        With pdCell
            .FrameBold = 2
            .NoFrame = False
            .top = 0
            .left = 0
            .height = 2700
            .width = 1780
            .Text1 = ""
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(9, "ＭＳ ゴシック", False)
            .FontBold = False
            ' vbCrLf between the characters stacks the form name one character per line in the
            ' 40-wide cell.
            .Text1 = "様" & vbCrLf & "式" & vbCrLf & "第" & vbCrLf & "四"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .top = 0
            .height = 150
            .width = 40
            .left = 1780
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(10, "ＭＳ ゴシック", False)
            .FontBold = False
            .Text1 = "○ 訪 問 看 護 療 養 費 明 細 書"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 30
            .top = 20
            .height = 40
            .width = 62
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' The integer year-month in 出力対象年月 is turned into the first day of that month, then
            ' formatted as a Japanese-era year and month followed by 分.
            .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(iData.出力対象年月), False) & "分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 500
            .top = 70
            .height = 30
            .width = 200
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "都道府"
            .Text2 = "県番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 740
            .top = 10
            .height = 50
            .width = 80
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            ' Only top and height are set for this value cell, so its left and width are whatever
            ' the copied label cell gave it; the station code value below works the same way.
            .Text1 = iData.都道府県番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .WithUnderLine = 2
            .NoFrame = True
            .top = 70
            .height = 20
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSss, "ＭＳ ゴシック", False)
            .Text1 = "訪問看護ステーショ"
            .Text2 = "ンコード"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 870
            .top = 10
            .height = 50
            .width = 290
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = iData.訪問看護ステーションコード
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .WithUnderLine = 2
            .NoFrame = True
            .top = 70
            .height = 20

        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(8, "ＭＳ ゴシック", False)
            ' Start of a framed row of category boxes 80 high at top 10; the following boxes are
            ' made with rightward copies and set no size of their own.
            .Text1 = "6 訪問"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = 10
            .width = 130
            .left = 1240
            .height = 80
            .BackColor = Color.White
            .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            ' 社保 and 国保 share the label 1 社・国; these five values are the only ones that set Text1
            ' here.
            Select Case iData.保険種類
                Case "社保" : .Text1 = "1 社・国"
                Case "国保" : .Text1 = "1 社・国"
                Case "公費" : .Text1 = "2 公費"
                Case "後期" : .Text1 = "3 後期"
                Case "退職者" : .Text1 = "4 退職"
            End Select
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .BackColor = Color.White
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = iData.単独併用
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .BackColor = Color.White
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            ' The exact strings 本人, ６歳, 家族, 高齢 and 高齢７ map to codes 2, 4, 6, 8 and 0.
            Select Case iData.本人_家族
                Case "本人" : .Text1 = "2 本人"
                Case "６歳" : .Text1 = "4 六歳"
                Case "家族" : .Text1 = "6 家族"
                Case "高齢" : .Text1 = "8 高齢一"
                Case "高齢７" : .Text1 = "0 高齢７"
            End Select
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .BackColor = Color.White
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)

        ' Index 0 is the heading row with dash labels and empty numbers; indices 1 and 2 hold the
        ' first and second public-expense payer and recipient numbers from iData.
        Dim s公 = New String() {"－", "公費①", "公費②"}
        Dim s受 = New String() {"－", "公受①", "公受②"}

        Dim s番号(2), s受給者番号(2) As String
        s番号(0) = "" : s受給者番号(0) = ""
        s番号(1) = iData.公費負担者番号(0) : s受給者番号(1) = iData.公費負担医療の受給者番号(0)
        s番号(2) = iData.公費負担者番号(1) : s受給者番号(2) = iData.公費負担医療の受給者番号(1)
        ' Each row starts at r行top and is 70 high, beginning at 100; after a row's four cells, the
        ' downward copy's top becomes the next row's top. Widths 90+380+90+320 from left 20 put
        ' the right edge at 900.
        Dim r行top As Int32 = 100
        For i As Int32 = 0 To UBound(s番号)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSM, "ＭＳ ゴシック", False)
                .Text1 = s公(i) : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .top = r行top : .width = 90 : .left = 20 : .height = 70
                .BackColor = Color.White : .NoFrame = False
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = s番号(i) : .width = 380
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = s受(i) : .width = 90
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell
                .Text1 = s受給者番号(i) : .width = 320
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
            r行top = pdCell.top
        Next

        'というテクニック。　∵　∴フォントファイルだけでなく、ＰＭＳゴシック・ＰＳゴシックが
        'インストールされているとそちらを見てしまうため(WindowsXP SP2)


        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "氏" & vbCrLf & "名"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The name row uses a fixed top of 315, not the loop's r行top, and that value is kept
            ' in r行top so the 特記 box lines up with it.
            .top = 315
            r行top = .top
            .width = 65
            .left = 20
            .height = 75
            .BackColor = Color.White
            .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 650
            .height = 75
            .BackColor = Color.White
            .NoFrame = False
        End With
        ' The name text is a frameless overlay on the framed 650-wide box, 45 high, so the 30-high
        ' sex and birth-date row fits below it within the box's 75.
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontSet(11, "ＭＳ ゴシック", False)         'せまい！
            .Text1 = iData.氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 650
            .height = 45
            .BackColor = Color.White
            .NoFrame = True
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)


        Dim s性別 = New String() {"1 男", "2 女"}
        For i As Int32 = 0 To UBound(s性別)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                ' Right takes the last character of the label, so 1 男 gives 男; the circle is set
                ' only when 性別 starts with that character (IndexOf returns 0). The label cell is
                ' then laid over the circle cell at the same position.
                If 0 = iData.性別.IndexOf(CStr(Right(s性別(i), 1))) Then .WithCircle = CircleSize Else .WithCircle = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = CircleSize
                .BackColor = Color.White
                .NoFrame = True
                .height = 30
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSss, "ＭＳ ゴシック", False)
                .Text1 = s性別(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 70
                .BackColor = Color.White
                .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        Next


        'ここに年月日があると！
        '前処理
        Dim s元号 As String = Mid(fc.d日付関係.和暦YMD(iData.生年月日, False), 1, 1)
        ' The era is the first character of the era-formatted birth date, and the year is
        ' characters 3 and 4 of the era-year string, so a value such as 昭和45 gives 45. CInt throws
        ' if those characters are not numeric. Month and day come from the Gregorian date.
        Dim i年 As Int32 = CInt(Mid(fc.d日付関係.和暦Y(iData.生年月日, False), 3, 2))
        Dim i月 As Int32 = fc.d日付関係.西暦M_Int(iData.生年月日)
        Dim i日 As Int32 = fc.d日付関係.西暦D_Int(iData.生年月日)
        Dim s元号名() As String = New String() {"明", "大", "昭", "平"}
        For i As Int32 = 0 To UBound(s元号名)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                ' An era is circled only when its first character equals s元号, so a birth era
                ' outside these four circles none of them.
                If s元号 = s元号名(i) Then .WithCircle = CircleSize Else .WithCircle = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = CircleSize
                .BackColor = Color.White
                .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSss, "ＭＳ ゴシック", False)
                .Text1 = CStr(i + 1) & " " & s元号名(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 60
                .BackColor = Color.White
                .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        Next
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' Year, dot, month, dot, day and 生 follow left to right; after this cell only Text1
            ' and the last alignment are changed.
            .Text1 = CStr(i年)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 45
            .BackColor = Color.White
            .NoFrame = True
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .Text1 = "."
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .Text1 = CStr(i月)
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell

            .Text1 = "."
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .Text1 = CStr(i日)
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .Text1 = "生"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            ' The occupational-cause label spans 20 to 210 and the framed box 210 to 735, both 30
            ' high.
            .Text1 = "職務上の事由"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 190 : .left = 20
            .height = 30
            .BackColor = Color.White : .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .width = 525 : .left = 210
            .height = 30
            .BackColor = Color.White : .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        Dim s職務上の理由() As String = {"1 職務上", "2 下船後３月以内", "3 通勤災害"}
        Dim i幅() As Int32 = {170, 175, 175}
        Dim i左() As Int32 = {270, 400, 605}
        Dim i行top As Int32
        For i As Int32 = 0 To UBound(s職務上の理由)
            ' i行top holds the cell's current left, not a top. The label is put back there after
            ' the circle is pinned at i左(i), so the first label starts at the box's left of 210
            ' while its circle sits at 270.
            i行top = pdCell.left
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSS, "ＭＳ ゴシック", False)
                ' Values 1, 2 and 3 of 職務上の理由 circle the matching choice; any other number circles
                ' none.
                If fc.ToInt(iData.職務上の理由, False) = i + 1 Then .WithCircle = CircleSize Else .WithCircle = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = i左(i)
                .width = CircleSize
                .BackColor = Color.White
                .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(F_FSss, "ＭＳ ゴシック", False)
                .Text1 = s職務上の理由(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = i幅(i)
                .left = i行top
                .BackColor = Color.White
                .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        Next

        Dim r特記行 As Int32 = 6
        Dim s特記(), s As String : s = ""
        Dim iLASTCarIn特記 As Int32 = 0
        ' Each set flag appends a comma and its code, and その他 is always appended last, so s starts
        ' with a comma and Split yields an empty element 0. For example, 01公 and 17上位 with an
        ' empty その他 give ,01公,17上位, which splits to four elements with UBound 3.
        If iData.特記_01公 Then s &= ",01公"
        If iData.特記_02長 Then s &= ",02長"
        If iData.特記_04後保 Then s &= ",04後保"
        If iData.特記_10第三 Then s &= ",10第三"
        If iData.特記_16長２ Then s &= ",16長２"
        If iData.特記_17上位 Then s &= ",17上位"
        If iData.特記_18一般 Then s &= ",18一般"
        If iData.特記_19低所 Then s &= ",19低所"
        If iData.特記_20二割 Then s &= ",20二割"
        If iData.特記_21高半 Then s &= ",21高半"
        s &= "," & iData.特記_その他
        s特記 = Split(s, ",")
        iLASTCarIn特記 = UBound(s特記)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = "特　記"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The header takes r行top (315) so it is level with the name row, and it starts at 735,
            ' the name box's right edge (20 + 65 + 650).
            .top = r行top
            .width = 165 : .left = 735
            .height = 30
            .BackColor = Color.White : .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCell
            .Text1 = ""
            .height = 75
            .BackColor = Color.White : .NoFrame = False
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Three 25-high lines fill the 75-high box. Elements 1 to 3 are printed, skipping the
        ' empty element 0, and each is cut to r特記行 (6) characters; items past the third are not
        ' printed.
        For i As Int32 = 1 To 3
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                If iLASTCarIn特記 >= i Then

                    .Text1 = Mid(s特記(i), 1, r特記行)
                End If
                .height = 25
                .BackColor = Color.White : .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        Next

        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = "保険者"
            .Text2 = "番　号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = 100
            .left = 1000
            .width = 100
            .height = 60
            .BackColor = Color.White : .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = iData.保険者番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 530
            .BackColor = Color.White : .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)


        Dim i上罫線 As Int32 = 1630
        Dim b社国 As Boolean = False
        ' b社国 starts true for 社保, or for 国保 with an elderly category; then no ratio choice below
        ' sets a circle, since each one checks Not b社国.
        If InStr(iData.保険種類, "社保") > 0 Then b社国 = True
        If InStr(iData.保険種類, "国保") > 0 Then
            If "高齢" = iData.本人_家族 OrElse "高齢７" = iData.本人_家族 Then b社国 = True
        End If

        ' With the checkbox ticked, a public-expense-only claim (公費 and 1 単独) gets 給付割合 set to 10
        ' on iData itself, before the circles read it.
        If クライアントForm.chk給付率.Checked Then
            If "公費" = iData.保険種類 AndAlso "1 単独" = iData.単独併用 Then iData.給付割合 = 10
        End If

        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSS, "ＭＳ ゴシック", False)
            .Text1 = "給" & vbCrLf & "付"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 30
            .BackColor = Color.White : .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 100
            .BackColor = Color.White : .NoFrame = False
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Ratios 10, 9 and 8 share one line, each 30 wide, with left stepping from 1630 by 30 to
        ' 1660, 1690 and 1720. The first match sets the circle and b社国, so later choices set none.
        For i As Int32 = 10 To 8 Step -1
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .Text1 = CStr(i)
                If Not b社国 And i = iData.給付割合 Then .WithCircle = CircleSize : b社国 = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 30 : .left = i上罫線 + 30 : i上罫線 = .left
                .height = 30
                .BackColor = Color.White : .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next

        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "7"
            If Not b社国 And 7 = iData.給付割合 Then .WithCircle = CircleSize : b社国 = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' 7 starts a second line: top moves down by the cell's height and left returns to
            ' 1660, under 10.
            .top = .top + .height : .left = 1660
            '二段
            .BackColor = Color.White : .NoFrame = True
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)

        With pdCell
            .FontName = "ＭＳ ゴシック"
            ' A positive ratio not yet circled is shown in parentheses and circled, e.g. 給付割合 6
            ' gives (6). Otherwise the placeholder ( ) is shown, as happens for 9 once 9 was
            ' circled above.
            If Not b社国 And 0 < iData.給付割合 Then
                .Text1 = "(" & CStr(iData.給付割合) & ")" : .WithCircle = CircleSize : b社国 = True
            Else
                .Text1 = "( )"    '給付割合
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 60
            .left = 1690
            .height = 25
            .BackColor = Color.White : .NoFrame = True
        End With


        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = "被保険者証・被保険者"
            .Text2 = "手帳等の記号・番号"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = 170
            .left = 1000
            .width = 300
            .height = 100
            .BackColor = Color.White : .NoFrame = False
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)

        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = iData.記号_番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 460
            .BackColor = Color.White : .NoFrame = False
        End With


        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Address lines, corporate name and station name are cut to 32 characters; the LenB test
        ' below compares against 32 * 2.
        Dim iLen住所 As Int32 = 32
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "訪問看護ステーションの住所地及び名称"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = 280
            .left = 1000
            .width = 700
            .height = 40
            .BackColor = Color.White : .NoFrame = True
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        Dim i住所行数 As Int32 = 2
        Dim s住所() As String = New String(1) {}


        Dim s住所2 As String
        s住所2 = iData.訪問看護ステーションの住所地_都道府県 & iData.訪問看護ステーションの住所地_市区町村 & iData.訪問看護ステーションの住所地

        If "" <> iData.訪問看護ステーションの住所地2 Then
            s住所(0) = Mid(s住所2, 1, iLen住所)
            s住所(1) = iData.訪問看護ステーションの住所地2
        Else
            If fc.s文字関係.LenB(s住所2) > iLen住所 * 2 Then
                Dim rs実際() As String
                ' A long single address is wrapped by MakeSentence at 32. ReDim Preserve makes
                ' indices 1 and 2 exist even when fewer lines come back, drops any beyond them,
                ' and those two indices become the printed lines.
                rs実際 = m印刷処理.MakeSentence(s住所2, iLen住所, vbCrLf, False)
                ReDim Preserve rs実際(2)
                s住所(0) = rs実際(1)
                s住所(1) = rs実際(2)
            Else
                i住所行数 = 1
                s住所(0) = s住所2
            End If
        End If

        ' One or two 20-high lines in a size-6 font, each placed below the previous one by the
        ' downward copy.
        For i As Int32 = 0 To i住所行数 - 1
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .FontSet(6, "ＭＳ ゴシック", False)
                .Text1 = s住所(i)
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 600
                .height = 20
                .BackColor = Color.White : .NoFrame = True
            End With
            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        Next

        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = Mid(iData.法人名, 1, iLen住所)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White : .NoFrame = True

        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = Mid(iData.訪問看護ステーションの名称, 1, iLen住所)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White : .NoFrame = True

        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            ' The TEL prefix is added only when a number exists, so an empty number leaves a blank
            ' line.
            If "" <> iData.訪問看護ステーションのTEL Then
                .Text1 = "TEL " & iData.訪問看護ステーションのTEL
            Else
                .Text1 = ""
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White : .NoFrame = True

        End With


        ' As after every other configured cell, a same-position CellCopy follows the phone cell
        ' and receives pdList; the returned cell is not configured further.
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)
    End Sub


End Class
