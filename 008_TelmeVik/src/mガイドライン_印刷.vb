''' <summary>
''' Builds the printed layout of a guideline assessment as c印刷_Cell objects appended to a
''' caller-supplied pdList. Each section routine starts from a given cell and places every new cell
''' relative to the previous one with CellCopy in a direction (below, right or same position), so
''' the order of calls fixes the layout. The 要介護認定項目, 要援助 and 特記 routines return through RefTop the
''' bottom edge of the block they drew, so the next section can start below it. Gray FromArgb(212,
''' 212, 212) fills mark heading cells, and FrameBold = 5 overlays outline answer columns. The
''' footer prints the page number and the 氏名 value that GuideLinePrintData shortens.
''' </summary>
Module mガイドライン_印刷
    Public Sub GuideLinePrintData(ByVal PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal KijunData As cデータ_ガイドライン00_基準, ByVal mND As cデータ_利用者情報_認定調査票)
        Dim Wid As Int16
        Wid = m印刷処理.PrintableSize.Width
        Dim col白側 As Color = Color.FromArgb(212, 212, 212)
        Dim pdList As New List(Of c印刷_Cell)
        Dim cWhere As String = String.Format("[登録seq番号] = '{0}'", KijunData.登録seq番号)
        ' Left keeps at most 10 characters of the user's name so it fits the footer line that
        ' PrintガイドラインFooter prints; a shorter name is kept whole.
        KijunData.氏名 = Left(mCashManager.Get利用者情報(KijunData.FK_利用者).simei, 10)

    End Sub

    ''' <summary>
    ''' Adds three unframed cells: a centred "-pNo-" page number, the user-name line, and a
    ''' number/date line placed one step below the name.
    ''' </summary>
    Public Sub PrintガイドラインFooter(ByRef pdList As List(Of c印刷_Cell), ByVal KijunData As cデータ_ガイドライン00_基準, ByVal pNo As Int32)

        Dim C As New c印刷_Cell
        pdList.Add(C)
        With C
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "-" & pNo & "-"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 850
            ' Page 6 sits 50 units lower than every other page; the name cell repeats the same
            ' rule so both stay on one baseline.
            If pNo = 6 Then
                .top = 2700
            Else
                .top = 2650
            End If
            .height = 50
            .width = 50
        End With

        C = New c印刷_Cell
        pdList.Add(C)
        With C
            .NoFrame = True
            If pNo = 6 Then
                .top = 2700
            Else
                .top = 2650
            End If
            .left = 1250
            .height = 35
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "利用者氏名：" & KijunData.氏名
        End With

        ' Derives the number/date cell as one step below the name cell, so it shares that cell's
        ' left edge.
        C = C.CellCopy(C, pdList, en.印刷セル_コピー方向.下, 1)
        With C
            ' The "0#" format pads 作成番号 to at least two digits, e.g. 3 becomes "03"; the date is
            ' rendered by 和暦YMD.
            .Text1 = "No：" & Format(KijunData.作成番号, "0#") & "　作成日：" & (fc.d日付関係.和暦YMD(KijunData.作成年月日, False))

        End With

    End Sub

    ''' <summary>
    ''' One row of the care-certification item column: serial text, a title that may hold a vbCr
    ''' line break, a string of selected choice digits, and the number of choices.
    ''' </summary>
    Public Class cPrint要介護認定項目欄
        Public 通番 As String
        Public 題名 As String
        Public 項目 As String
        Public 要素数 As Integer

        Public Sub New(ByVal p0 As String, p1 As String, p2 As String, p3 As Integer)
            通番 = p0
            題名 = p1
            ' An empty 項目 becomes the string "0"; since choices are numbered from 1, that digit
            ' circles nothing later.
            If p2 = "" Then p2 = 0
            項目 = p2
            要素数 = p3
        End Sub
    End Class

    ''' <summary>
    ''' Draws a gray vertical label column beside the item rows, a transparent block below it, then
    ''' for each item a row with serial, title, choice "1" and a gray area split into choices
    ''' 2..要素数, circling every choice whose digit appears in 項目.
    ''' </summary>
    Public Sub Printガイドライン要介護認定項目欄(ByRef pdList As List(Of c印刷_Cell), pCell As c印刷_Cell, ByVal a項目() As cPrint要介護認定項目欄, ByVal hgt As Integer, ByVal w1 As Integer, ByVal w2 As Integer, Int白枠数 As Integer, Optional ByRef RefTop As Integer = 0)
        Dim P0要素数 As Integer
        Dim Hgt要素 As Integer = hgt
        Dim cTop As Integer
        Dim PBs, pBs2 As c印刷_Cell
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCell
            .NoFrame = False
            .BackColor = Color.FromArgb(212, 212, 212)
            ' The gray label covers only the first Length - Int白枠数 rows; e.g. 9 items, hgt 50,
            ' Int白枠数 2 gives a 350-high label and a 100-high transparent block under it.
            .height = Hgt要素 * (a項目.Length - Int白枠数)
            .width = 60
        End With
        PBs = pCell
        cTop = pCell.top + (hgt + 10)

        ' P0要素数 and cTop are the values passed to Cell縦書き: by default 40 and the label top plus
        ' hgt + 10; a 9-item list uses 30 and 50, otherwise rows under 90 high use 30 and 100.
        P0要素数 = 40
        If a項目.Length = 9 Then
            P0要素数 = 30
            cTop = 50
        Else
            If hgt < 90 Then
                P0要素数 = 30
                cTop = 100
            End If
        End If
        pCell.Cell縦書き(pdList, "要 介 護 認 定 項 目", cTop, P0要素数, 8, pCell.FontName)
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCell
            .BackColor = Color.Transparent
            .height = Hgt要素 * Int白枠数
        End With
        ' Label plus transparent block are Length * hgt tall, the same as the stacked item rows,
        ' so this is the bottom of the whole section.
        RefTop = pCell.top + pCell.height

        ' Restarts from the label cell so the first item row is placed to its right and later rows
        ' stack below.
        pCell = PBs
        For i1 As Integer = 0 To (a項目.Length - 1)
            If i1 = 0 Then
                pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            Else
                pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            With pCell
                .Fontsize = 8
                .BackColor = Color.Transparent
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = w1
                .height = Hgt要素
            End With

            ' The serial is an unframed 80-wide overlay on the row cell, so the title cell copied
            ' to its right starts 80 in.
            pBs2 = pCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pBs2
                .NoFrame = True
                .width = 80
                .Text1 = a項目(i1).通番
            End With

            pBs2 = pBs2.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pBs2
                .width = 60
                Dim a() As String = Split(a項目(i1).題名, vbCr)
                ' ReDim Preserve guarantees a(1) exists, so a title without vbCr prints as one
                ' line with an empty second line.
                ReDim Preserve a(1)
                .Text1 = a(0)
                .Text2 = a(1)
                ' Font size follows the full title length, vbCr included: over 14 characters gives
                ' 6, 13 to 14 gives 7, otherwise 8.
                If a項目(i1).題名.Length > 14 Then
                    .Fontsize = 6
                ElseIf a項目(i1).題名.Length > 12 Then
                    .Fontsize = 7
                Else
                    .Fontsize = 8
                End If
            End With


            PBs = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With PBs
                .Text1 = "1"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 40
                ' 項目 is read one character at a time as choice numbers; e.g. "13" circles choice 1
                ' here and choice 3 in the loop below. A non-digit character makes CInt throw.
                For j As Integer = 1 To a項目(i1).項目.Length
                    If 1 = CInt(Mid(a項目(i1).項目, j, 1)) Then
                        .WithCircle = 20
                    End If
                Next
            End With

            ' This gray cell spans w2; the choice cells 2..要素数 are then laid over it.
            PBs = Pbs.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With PBs
                .width = w2
                .BackColor = Color.FromArgb(212, 212, 212)

            End With

            ' With 要素数 of 1 this loop does not run and the gray area stays empty; the first choice
            ' cell starts at the gray cell's own position.
            For i3 As Integer = 1 To a項目(i1).要素数 - 1
                If i3 = 1 Then
                    PBs = PBs.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                Else
                    PBs = PBs.CellCopy(pdList, en.印刷セル_コピー方向.右)
                End If

                With PBs
                    .NoFrame = True
                    .Text1 = i3 + 1
                    .BackColor = Color.Transparent
                    ' Division binds before the minus, e.g. w2 300 and 要素数 4 give 300 / 4 - 1 = 74
                    ' per choice cell.
                    .width = w2 / a項目(i1).要素数 - 1
                    For j As Integer = 1 To a項目(i1).項目.Length
                        If i3 + 1 = CInt(Mid(a項目(i1).項目, j, 1)) Then
                            .WithCircle = 20
                        End If
                    Next
                End With
            Next
        Next


    End Sub

    ''' <summary>
    ''' Draws a two-level header (theme, 援助の現状 split into 家族実施 and サービス実施, 希望, 要援助→計画) followed by
    ''' one row per first index of a項目Str, whose columns 0 to 4 fill the theme and the four answer
    ''' columns.
    ''' </summary>
    Public Sub Printガイドライン要援助目欄(ByRef pdList As List(Of c印刷_Cell), pCell As c印刷_Cell, ByVal wid As Int32, 見出しStr() As String, a項目Str(,) As String, Optional ByRef RefTop As Integer = 0)
        Dim PCellB As New c印刷_Cell
        Dim hgt As Integer = 80 '全体ではなく 1 高さ
        Dim wid1テーマ As Integer = 200
        Dim wid2サービス実施 As Integer = 120

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCell
            .Fontsize = 8
            .NoFrame = False
            .BackColor = Color.FromArgb(212, 212, 212)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = 見出しStr(0)
            .Text2 = 見出しStr(1)
            .height = hgt
            .width = wid1テーマ
        End With
        PCellB = pCell

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "援助の現状"
            ' Half the row height so 家族実施 and サービス実施 fit beneath it within one header row; the
            ' span wid * 2 covers both.
            .height = hgt / 2
            .width = wid * 2
        End With

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pCell
            .Text1 = "家族実施"
            .width = wid
            .Fontsize -= 2
        End With

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            ' Narrow columns under 120 split the label onto two lines.
            If wid < 120 Then
                .Text1 = "サービス"
                .Text2 = "実施"
            Else
                .Text1 = "サービス実施"
            End If
            .Fontsize -= 1
        End With

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .Text1 = "希望"
            ' 希望 is reset to the header's top and full height because it sits right of the
            ' two-level 援助の現状 block.
            .top = PCellB.top
            .height = hgt
            .Fontsize += 2
        End With

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pCell
            .BackColor = Color.Transparent
            .Text1 = "要援助"
            .Text2 = "→計画"

        End With
        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCell
            .FrameBold = 5
            ' The bold overlay outlines the 要援助 column over the header plus every row; e.g. 3 rows
            ' give 80 * 4 = 320.
            .height = hgt * (a項目Str.GetLength(0) + 1)
        End With
        RefTop = pCell.top + pCell.height

        ' Rows start below the theme header cell, so each row's theme aligns under it and the
        ' answers follow to the right in column order.
        pCell = PCellB
        For i As Integer = 0 To (a項目Str.GetLength(0) - 1)
            pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)

            With pCell
                .Fontsize = 7

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                Dim a() As String = Split(a項目Str(i, 0), vbCr)
                ' If the theme has no vbCr, a(1) is Nothing, which VB compares equal to "", so no
                ' second line is set.
                ReDim Preserve a(1)
                ' Rows are numbered from 1, e.g. the first theme prints as "1)" followed by its
                ' text.
                .Text1 = i + 1 & ")" & a(0)
                If a(1) <> "" Then
                    .Text2 = "  " & a(1)
                End If

                .NoFrame = False
                .BackColor = Color.Transparent
            End With

            PCellB = pCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With PCellB
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' a項目Str needs at least five columns; index 1 to 4 map to 家族実施, サービス実施, 希望 and 要援助
                ' in that order.
                .Text1 = a項目Str(i, 1)
                .width = wid
            End With
            PCellB = PCellB.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With PCellB
                .Text1 = a項目Str(i, 2)
            End With

            PCellB = PCellB.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With PCellB
                .Text1 = a項目Str(i, 3)
            End With
            PCellB = PCellB.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With PCellB
                .Text1 = a項目Str(i, 4)
            End With
        Next


    End Sub

    ''' <summary>
    ''' Draws a framed hgt by wid box, writes a heading inside it, then writes Int行数 wrapped lines
    ''' of Str文字列 below the heading.
    ''' </summary>
    Public Sub Printガイドライン特記(ByRef pdList As List(Of c印刷_Cell), pCell As c印刷_Cell, ByVal Str文字列 As String, ByVal Int行数 As Int32, ByVal Int文字数 As Int32, hgt As Integer, wid As Integer, Optional ByRef RefTop As Integer = 0)


        Dim sLine() As String = m印刷処理.MakeSentence(Str文字列, Int文字数, vbCrLf, False)
        ' Lines are read from index 1 to Int行数; the ReDim keeps those indexes valid for shorter
        ' text and drops lines beyond Int行数.
        ReDim Preserve sLine(Int行数)

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCell
            .NoFrame = False
            .height = hgt
            .width = wid
        End With
        ' RefTop is the box's bottom, independent of how many text lines are drawn inside it.
        RefTop = pCell.top + pCell.height

        pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pCell
            .top += 10
            .NoFrame = True
            .Fontsize = 8
            .Text1 = "【特記、解決すべき課題など】"
            .height = 35
        End With
        For i As Integer = 1 To Int行数
            pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pCell
                .Text1 = sLine(i)
                If i = 1 Then
                    ' Only the first text line is moved 10 right; later lines are derived from it
                    ' downward.
                    .left += 10
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' For each heading draws a gray title spanning two columns, then a 現状 column and a 計画 column
    ''' to its right, each holding a要素数(i1) option rows 40 high; the first group also gets "現 状" and
    ''' "計 画" caption rows.
    ''' </summary>
    Public Sub Printガイドライン現状_計画(ByRef pdList As List(Of c印刷_Cell), pCell As c印刷_Cell, ByVal aStr見出し As String(), a要素数 As Int32(), aStr内容(,) As String, aIs現状(,) As Boolean, aIs計画(,) As Boolean, ByVal wid As Integer, Optional ByRef RefTop As Integer = 0)

        Dim PageTitleサブhgt As Integer
        PageTitleサブhgt = 40


        Dim PBS現状計画 As New c印刷_Cell
        Dim PBSサブ現状計画 As New c印刷_Cell
        Dim PBS太枠 As c印刷_Cell

        For i1 As Integer = 0 To aStr見出し.Length - 1
            pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pCell
                .NoFrame = False
                .Text1 = aStr見出し(i1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Fontsize = 7
                .BackColor = Color.FromArgb(212, 212, 212)
                .height = PageTitleサブhgt
                .width = wid * 2
            End With


            pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pCell
                .BackColor = Color.White
                .width = wid
                ' In the first group this cell is a caption row and the options go in a separate
                ' block below; later groups use this cell itself as the option block.
                If i1 = 0 Then
                    .Text1 = "現  状"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .height = PageTitleサブhgt
                Else
                    .height = PageTitleサブhgt * a要素数(i1)
                End If

            End With

            PBS現状計画 = pCell

            If i1 = 0 Then
                pCell = pCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With pCell
                    .height = PageTitleサブhgt * a要素数(i1)
                End With
            End If

            For i2 As Integer = 0 To (a要素数(i1) - 1)
                If i2 = 0 Then
                    PBSサブ現状計画 = pCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                Else
                    PBSサブ現状計画 = PBSサブ現状計画.CellCopy(pdList, en.印刷セル_コピー方向.下)
                End If
                With PBSサブ現状計画
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .height = PageTitleサブhgt
                    .NoFrame = True
                    ' Entries containing vbCr are free-text slots: the part before "/" fills 現状
                    ' and the part after fills 計画, e.g. vbCr & "/手すり" prints ten blank spaces here
                    ' and "（手すり）" in 計画.
                    If InStr(aStr内容(i1, i2), vbCr) > 0 Then
                        Dim sa As String() = Split(aStr内容(i1, i2), "/")
                        ReDim Preserve sa(0)
                        If sa(0) = vbCr Then
                            .Text1 = "（" & Space(10) & "）"
                        Else
                            .Text1 = "（" & sa(0) & "）"
                        End If
                    Else
                        ' Other entries print a ■ or □ checkbox from aIs現状, with 見守り shown as
                        ' 見守りのみ and 介助 as 介助あり.
                        If aIs現状(i1, i2) Then
                            .Text1 = "■"
                        Else
                            .Text1 = "□"
                        End If
                        .Text1 += aStr内容(i1, i2)
                        If aStr内容(i1, i2) = "見守り" Then
                            .Text1 += "のみ"
                        ElseIf aStr内容(i1, i2) = "介助" Then
                            .Text1 += "あり"
                        End If
                    End If
                End With

                ' After a 介助 row a zero-height AttrLine cell, wid * 2 wide, is drawn below it
                ' across both the 現状 and 計画 columns.
                If aStr内容(i1, i2) = "介助" Then
                    Dim Pbs2 = New c印刷_Cell
                    Pbs2 = PBSサブ現状計画.CellCopy(pdList, en.印刷セル_コピー方向.下)
                    With Pbs2
                        .AttrLine = True
                        .height = 0
                        .width = wid * 2
                    End With

                End If

            Next

            ' The 計画 column is placed right of the saved 現状 column cell, the caption cell in the
            ' first group.
            PBS現状計画 = PBS現状計画.CellCopy(pdList, en.印刷セル_コピー方向.右)

            With PBS現状計画
                If i1 = 0 Then
                    .Text1 = "計  画"
                    .height = PageTitleサブhgt
                Else
                    .height = PageTitleサブhgt * a要素数(i1)
                End If
            End With

            PBS太枠 = PBS現状計画.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With PBS太枠
                .FrameBold = 5
                ' In the first group the bold frame is stretched from the caption row down over
                ' the option block below it.
                If i1 = 0 Then .height += PageTitleサブhgt * a要素数(i1)
            End With
            If i1 = 0 Then
                PBS現状計画 = PBS現状計画.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With PBS現状計画
                    .height = PageTitleサブhgt * a要素数(i1)
                End With
            End If

            For i2 As Integer = 0 To (a要素数(i1) - 1)
                If i2 = 0 Then
                    PBSサブ現状計画 = PBS現状計画.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                Else
                    PBSサブ現状計画 = PBSサブ現状計画.CellCopy(pdList, en.印刷セル_コピー方向.下)
                End If
                With PBSサブ現状計画
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .height = PageTitleサブhgt

                    .NoFrame = True
                    If InStr(aStr内容(i1, i2), vbCr) > 0 Then
                        Dim sa As String() = Split(aStr内容(i1, i2), "/")
                        ' Without a "/" sa(1) is Nothing, which equals "", so 計画 shows blank
                        ' parentheses.
                        ReDim Preserve sa(1)
                        If sa(1) = "" Then
                            .Text1 = "（" & Space(10) & "）"
                        Else
                            .Text1 = "（" & sa(1) & "）"
                        End If
                    Else
                        If aIs計画(i1, i2) Then
                            .Text1 = "■"
                        Else
                            .Text1 = "□"
                        End If
                        .Text1 += aStr内容(i1, i2)
                        ' In 計画 both 見守り and 介助 get the suffix 必要, checked from aIs計画.
                        If aStr内容(i1, i2) = "見守り" Or aStr内容(i1, i2) = "介助" Then
                            .Text1 += "必要"
                        End If
                    End If

                End With

            Next
        Next

    End Sub


End Module
