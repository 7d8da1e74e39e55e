' Builds the printed layout for the service-use application section by appending positioned print
' cells to a caller-supplied list, filling them from this object's field values. The one routine
' works down the page from a fixed band top. Each row is a label cell, one or more value cells
' copied to its right with CellCopy, and a zero-height line cell copied at the row's anchor and
' moved to its bottom edge. The local anchors tempCell and BaseCell carry the position from one
' row to the next, so reordering blocks moves every row below them. Contact details pass through
' ConvertSecretString with a print-suppression option before they are printed.
Partial Public Class cデータ_サービス計画_サービス利用申込み
    Inherits cデータ_基本

#Region "メソッド関連"

#Region "様式15サービス利用移行用"
    ''' <summary>
    ''' Layout only: the method returns nothing and leaves its result in pdList. printWidth sets the
    ''' right edge that every row line and the title band reach.
    ''' </summary>
    Private Sub printSyurui15(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)

        Dim Cell As c印刷_Cell
        Dim tempCell As c印刷_Cell
        Dim str As String
        Dim str2 As String
        Dim bandColor As System.Drawing.Color
        Dim rightLin As Integer = 170
        Dim contentsLine As Integer = 50
        Dim lmargin As Integer = 30
        Dim lMargin2 As Integer = 90
        Dim rMargin1 As Integer = 280
        Dim rMargin2 As Integer = 410
        ' With lmargin 30, rMargin is printWidth - 30, so the band starting at x = 30 ends exactly
        ' at printWidth; for example, printWidth 800 gives a band 770 wide.
        Dim rMargin As Integer = printWidth - lmargin
        Dim bandTop As Integer
        Dim sret(0) As String
        ' Light grey for the title band. bandTop is the single vertical anchor: the first two rows
        ' sit at fixed offsets from it (+70 and +150), and every later row is placed relative to
        ' the cell above it.
        bandColor = System.Drawing.Color.FromArgb(212, 212, 212)
        bandTop = 1100

        '外線囲み
        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .NoFrame = True
            .BackColor = bandColor
            .left = lmargin
            .top = bandTop
            .height = 30
            .width = rMargin
        End With

        ' The title cell sits on the grey band at the same top and height but has a near-white
        ' background, so the heading shows as a lighter box inside the band, starting at the label
        ' column lMargin2.
        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = System.Drawing.Color.FromArgb(254, 254, 254)
            .Text1 = "【利用申込内容】"
            .left = lMargin2
            .top = bandTop
            .height = 30
            .width = 300
        End With

        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望利用開始日："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = lMargin2
            .top = bandTop + 70
            .height = 50
            .width = 320
        End With
        ' Keep the label cell so that the row line copied below starts at the label's left edge
        ' rather than at the value cell's.
        tempCell = Cell
        ' CellCopy's first argument is the cell it derives from; the instance it is called on does
        ' not choose the source. Here the value cell is derived from the label and placed to its
        ' right.
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            str = ""
            ' When no start date is stored, the value cell prints empty. Otherwise it prints the
            ' era-style date followed by " から".
            If mAdo.isNullDate(利用開始日) = False Then
                str = fc.d日付関係.和暦YMD(利用開始日, False) & " から"
            End If
            .Text1 = str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With
        ' Row line pattern used throughout: copy the anchor cell in place, mark it as a line,
        ' stretch width to printWidth - left, move top to the anchor's bottom and set height 0.
        ' Example: a label at top 1170 with height 50 gives a line at y = 1220 running from x = 90
        ' to printWidth.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Copied downward from the start-date label but given an absolute top of bandTop + 150, so
        ' this row's position does not depend on where CellCopy puts a downward copy.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望曜日："
            .top = bandTop + 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        tempCell = Cell
        ' BaseCell keeps the weekday label, because tempCell is about to move to the first-choice
        ' value cell and the row line must still start at the label.
        Dim BaseCell As c印刷_Cell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Each of the seven first-choice day flags prints as a filled square when True and an
            ' empty square otherwise, in Monday to Sunday order. Every day always appears, so the
            ' line's length is fixed.
            If 種類15_第１希望_月 = True Then
                str = "■月  "
            Else
                str = "□月  "
            End If
            If 種類15_第１希望_火 = True Then
                str &= "■火  "
            Else
                str &= "□火  "
            End If
            If 種類15_第１希望_水 = True Then
                str &= "■水  "
            Else
                str &= "□水  "
            End If
            If 種類15_第１希望_木 = True Then
                str &= "■木  "
            Else
                str &= "□木  "
            End If
            If 種類15_第１希望_金 = True Then
                str &= "■金  "
            Else
                str &= "□金  "
            End If
            If 種類15_第１希望_土 = True Then
                str &= "■土  "
            Else
                str &= "□土  "
            End If
            If 種類15_第１希望_日 = True Then
                str &= "■日  "
            Else
                str &= "□日  "
            End If

            .Text1 = "第１希望：　" & str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(BaseCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' The second choice is copied down from the first-choice value cell. It therefore sits in
        ' the value column, with no label of its own beneath "希望曜日".
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If 種類15_第２希望_月 = True Then
                str = "■月  "
            Else
                str = "□月  "
            End If
            If 種類15_第２希望_火 = True Then
                str &= "■火  "
            Else
                str &= "□火  "
            End If
            If 種類15_第２希望_水 = True Then
                str &= "■水  "
            Else
                str &= "□水  "
            End If
            If 種類15_第２希望_木 = True Then
                str &= "■木  "
            Else
                str &= "□木  "
            End If
            If 種類15_第２希望_金 = True Then
                str &= "■金  "
            Else
                str &= "□金  "
            End If
            If 種類15_第２希望_土 = True Then
                str &= "■土  "
            Else
                str &= "□土  "
            End If
            If 種類15_第２希望_日 = True Then
                str &= "■日  "
            Else
                str &= "□日  "
            End If

            .Text1 = "第２希望：　" & str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        tempCell = Cell
        ' Because tempCell is now the second-choice value cell, this line starts at the value
        ' column, not at the label column.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Derived from the second-choice value cell, so left is reset to lMargin2 to bring the
        ' label back to the first column. The extra 20 on top opens a gap before the new group.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望回数："
            .left = lMargin2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' A blank or whitespace-only count prints a placeholder with room to write by hand. A
            ' stored value is printed as stored, without "回" appended.
            If Trim(種類15_希望利用日_週) = "" Then
                str = "  回"
            Else
                str = 種類15_希望利用日_週
            End If
            .Text1 = "週　" & str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望サービス："
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' The five service flags print as filled or empty squares in a fixed order, separated
            ' by full-width spaces.
            If 種類15_希望サービス_レクリエーション = True Then
                str = "■ﾚｸﾘｴｰｼｮﾝ　　"
            Else
                str = "□ﾚｸﾘｴｰｼｮﾝ　　"
            End If
            If 種類15_希望サービス_機能訓練 = True Then
                str &= "■機能訓練　　"
            Else
                str &= "□機能訓練　　"
            End If
            If 種類15_希望サービス_入浴 = True Then
                str &= "■入浴　　"
            Else
                str &= "□入浴　　"
            End If
            If 種類15_希望サービス_送迎 = True Then
                str &= "■送迎　　"
            Else
                str &= "□送迎　　"
            End If
            If 種類15_希望サービス_食事 = True Then
                str &= "■食事　　"
            Else
                str &= "□食事　　"
            End If

            .Text1 = str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "身体の状況："
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Sub-label in the second column. The condition items (disability, past illness,
            ' medication, allergy) stack under it, each with its own yes/no marks and free text.
            .Text1 = "機能障害の有無："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With

        ' BaseCell anchors the next item (past illness) directly below this sub-label.
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Only the exact strings "有り" and "無し" fill a mark. Any other value, including empty,
            ' leaves both circles hollow so the reader can mark it by hand.
            If 種類15_機能障害_有無 = "有り" Then
                str = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf 種類15_機能障害_有無 = "無し" Then
                str = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                str = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        ' Overlay cell at the same position as the marks cell. Leading spaces push the free text
        ' past the mark characters, and Mid keeps at most the first 15 characters; shorter text
        ' prints whole.
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(種類15_機能障害_テキスト, 1, 15)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With

        ' tempCell is still the "身体の状況：" label here, so this line spans from the first column to
        ' the right edge.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Placed below the disability sub-label through BaseCell, keeping the second column.
        Cell = Cell.CellCopy(BaseCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "既往症の有無："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If 種類15_既往症_有無 = "有り" Then
                str = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf 種類15_既往症_有無 = "無し" Then
                str = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                str = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(種類15_既往症_テキスト, 1, 15)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' tempCell is now the past-illness sub-label, so the medication row follows directly
        ' beneath it.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "使用薬の有無："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If 種類15_使用薬_有無 = "有り" Then
                str = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf 種類15_使用薬_有無 = "無し" Then
                str = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                str = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(種類15_使用薬_テキスト, 1, 15)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        ' Derived from the medication sub-label, so the allergy row stays in the second column.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "アレルギーの有無："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If 種類15_アレルギー_有無 = "有り" Then
                str = "○無し　●有り（　　　　　　　　　　　　　　　　）"
            ElseIf 種類15_アレルギー_有無 = "無し" Then
                str = "●無し　○有り（　　　　　　　　　　　　　　　　）"
            Else
                str = "○無し　○有り（　　　　　　　　　　　　　　　　）"
            End If
            .Text1 = str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "　　　　　　　　 " & Mid(種類15_アレルギー_テキスト, 1, 15)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 300
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Derived from the allergy sub-label, so left and width are reset to return this label to
        ' the first column at the label width of 320, with a 20-unit gap above.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "自宅周辺の状況："
            .left = lMargin2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
            .width = 320
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' The home type is compared with three exact values, so at most one circle is filled.
            ' Any other value leaves all three hollow. The free-text detail is appended after the
            ' marks.
            If 種類15_自宅の状況 = "戸建て" Then
                str = "●戸建て　"
            Else
                str = "○戸建て　"
            End If
            If 種類15_自宅の状況 = "高層住宅" Then
                str &= "●高層住宅　"
            Else
                str &= "○高層住宅　"
            End If
            If 種類15_自宅の状況 = "アパート" Then
                str &= "●アパート　"
            Else
                str &= "○アパート　"
            End If
            .Text1 = "自宅：　" & str & "　　" & 種類15_自宅の状況_テキスト
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        ' Both anchors now point at the home-type value cell, so the next rows stack in the value
        ' column.
        tempCell = Cell
        BaseCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            ' This line is copied from the value cell but reset to start at lMargin2, so it spans
            ' the whole row. Example: printWidth 800 gives left 90 and width 710.
            .width = printWidth - lMargin2
            .left = lMargin2
            .top = .top + .height
            .height = 0
        End With
        ' Step and elevator share one value cell, each with its own exact-match yes/no marks,
        ' using str and str2 respectively.
        Cell = Cell.CellCopy(BaseCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If 種類15_玄関までの段差_有無 = "有り" Then
                str = "○無し　●有り　"
            ElseIf 種類15_玄関までの段差_有無 = "無し" Then
                str = "●無し　○有り　"
            Else
                str = "○無し　○有り　"
            End If
            If 種類15_エレベーター_有無 = "有り" Then
                str2 = "○無し　●有り　"
            ElseIf 種類15_エレベーター_有無 = "無し" Then
                str2 = "●無し　○有り　"
            Else
                str2 = "○無し　○有り　"
            End If
            .Text1 = "玄関までの段差： 　　" & str & "　エレベーター： " & str2

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If 種類15_周辺に狭い路地_有無 = "有り" Then
                str = "○無し　●有り　"
            ElseIf 種類15_周辺に狭い路地_有無 = "無し" Then
                str = "●無し　○有り　"
            Else
                str = "○無し　○有り　"
            End If
            .Text1 = "自宅周辺に狭い路地： " & str
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Remarks label: left is reset to the first column, with a 30-unit gap above and a shorter
        ' height of 40.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "備考："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = lMargin2
            .height = 40
            .width = 200
            .top = .top + 30
        End With
        ' The remarks are wrapped at 34 into an array. ReDim Preserve then fixes the upper bound
        ' at 4, so indexes 1 to 4 always exist: short text leaves later entries as Nothing, and
        ' pieces beyond index 4 are dropped. Index 0 is never printed.
        sret = m印刷処理.MakeSentence(備考, 34, vbNewLine, False)
        ReDim Preserve sret(4)
        ' The first remarks line goes to the right of the label in a 10-point font. The remaining
        ' three lines each stack below the previous text cell and get their own row line.
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = sret(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = sret(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = sret(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = sret(4)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Derived from the last remarks line, so left and width are reset to put the
        ' emergency-contact label back in the first column.
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "緊急連絡先："
            .left = lMargin2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
            .width = 320
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' The converted name has five full-width spaces appended and is then cut to 10
            ' characters. A short name therefore still pushes "続柄" right (a 4-character name
            ' becomes 9 characters), and a longer one is truncated.
            .Text1 = "氏名：　" & Mid(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 種類15_緊急_氏名, 0) & "　　　　　", 1, 10) & "　続柄：　" & 種類15_緊急_続柄
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        ' The name cell anchors the address lines below it. As with the home row, its line is
        ' reset to start at lMargin2.
        BaseCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - lMargin2
            .left = lMargin2
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(BaseCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Postal code and prefecture are joined with a space and converted as one string, so
            ' the suppression option governs both together.
            .Text1 = "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 種類15_緊急_住所_郵便 & " " & 種類15_緊急_住所_都道府県, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        ' City and street address are converted, then wrapped at 35. ReDim Preserve sret(1) keeps
        ' only indexes 0 and 1, and only sret(1) is printed, so any further pieces are dropped.
        sret = m印刷処理.MakeSentence(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 種類15_緊急_住所_市区町村 & 種類15_緊急_住所, 0), 35, vbNewLine, False)
        ReDim Preserve sret(1)
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = sret(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' The phone number passes through the same suppression conversion. Its row line is the
            ' last cell added, closing the section.
            .Text1 = "TEL: " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 種類15_緊急_TEL, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        tempCell = Cell
        Cell = Cell.CellCopy(tempCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
    End Sub

#End Region


#End Region

End Class
