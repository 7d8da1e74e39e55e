' Lays out the service-plan application section for kind 12 as a list of print cells. The public
' fields hold the requested start date, the remarks and three preferred weekday/time pairs, and
' printSyurui12 turns them into text and rule cells that go into the caller's pdList. Most cells
' after the first few come from CellCopy of an earlier label or value cell, to its right, below it
' or at the same place. The order of the steps therefore fixes the layout. Under each row a rule
' is made by copying a row cell and flattening it to height 0.
Partial Public Class cデータ_サービス計画_サービス利用申込み
    Inherits cデータ_基本

    Public 利用開始日 As Date
    Public 備考 As String
    Public 種類12_第１希望曜日 As String
    Public 種類12_第２希望曜日 As String
    Public 種類12_第３希望曜日 As String
    Public 種類12_第１希望時間 As Date
    Public 種類12_第２希望時間 As Date
    Public 種類12_第３希望時間 As Date

    ''' <summary>
    ''' Adds the section's cells to pdList and returns nothing, so callers read the filled list.
    ''' printWidth is the right edge that the grey band and every underline stretch to.
    ''' </summary>
    Private Sub printSyurui12(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)


        Dim bun(0) As String
        ' Light grey fill for the full-width header band drawn first.
        Dim col As Color = Color.FromArgb(212, 212, 212)
        Dim width1 As Integer = 170
        Dim height1 As Integer = 50
        Dim left1 As Integer = 30
        Dim left2 As Integer = 30 + 60
        Dim left3 As Integer = 280
        Dim left4 As Integer = 280 + 130

        Dim weight1 As Integer


        ' The band runs from left1 to printWidth; with printWidth 800 it is 770 wide.
        weight1 = printWidth - left1
        ' The section starts at 1100, and the first rows are offset from it: the heading band at
        ' 1100, the start date at 1170 and the weekday/time row at 1250.
        Dim top_この帳票の起点 As Integer = 1000 + 100
        Dim dataCel As c印刷_Cell

        '------------------------------------------
        '罫線や固定テキスト

        '上下の大外枠
        dataCel = New c印刷_Cell

        pdList.Add(dataCel)

        With dataCel
            .NoFrame = True
            .BackColor = col

            .left = left1
            .top = top_この帳票の起点
            .height = 30
            .width = weight1
        End With

        ' The heading label sits at left2 (90) on top of the grey band, with the same top and
        ' height 30. Its near-white background makes the heading stand out inside the band.
        dataCel = New c印刷_Cell
        pdList.Add(dataCel)
        With dataCel
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = True
            .BackColor = Color.FromArgb(254, 254, 254)
            .Text1 = "【利用申込内容】"
            .left = left2
            .top = top_この帳票の起点
            .height = 30
            .width = 300
        End With


        Dim dataCel2 As c印刷_Cell
        dataCel = New c印刷_Cell
        pdList.Add(dataCel)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望利用開始日："

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = left2
            .top = top_この帳票の起点 + 70
            .height = 50
            .width = (320)
        End With
        ' dataCel2 keeps the start-date label as the anchor for its underline and for the next
        ' row, while dataCel moves on to the value cell.
        dataCel2 = dataCel

        '日付・時間
        dataCel = dataCel.CellCopy(dataCel, pdList, en.印刷セル_コピー方向.右, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            Dim from As String = ""


            ' A null start date leaves the value cell blank. Otherwise the cell shows the
            ' Japanese-era date followed by " から".
            If Not isNullDate(利用開始日) Then
                from = fc.d日付関係.和暦YMD(利用開始日, False) & " から"
            End If


            .Text1 = from
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = (130)
        End With
        '横線 コピー
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            ' The width is measured from the rule's own left, so it always ends at printWidth;
            ' from left 90 with printWidth 800 it is 710.
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With

        '-------------------------------------------------------------------------------
        '　[希望曜日・時間:]
        '-------------------------------------------------------------------------------

        '左  [希望曜日・時間:]
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.下, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望曜日・時間："
            .top = top_この帳票の起点 + 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = (50)
        End With
        dataCel2 = dataCel


        '-------------------------------------------------------------------------------
        '　[第１希望]
        '-------------------------------------------------------------------------------

        '右  [第１希望]
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.右, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            Dim str曜 As String
            Dim str時間 As String

            ' A blank weekday becomes three full-width spaces and a null time five half-width
            ' spaces, so the preference line keeps a placeholder gap instead of collapsing.
            If 種類12_第１希望曜日 = "" Then
                str曜 = "　　　"
            Else
                str曜 = 種類12_第１希望曜日
            End If
            If isNullDate(種類12_第１希望時間) Then
                str時間 = "     "
            Else
                str時間 = fc.d日付関係.時間HM(種類12_第１希望時間, False) & "　から"
            End If

            .Text1 = "第１希望：　" & str曜 & "  " & str時間
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = (50)
        End With
        '横線 コピー
        dataCel2 = dataCel
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With

        '-------------------------------------------------------------------------------
        '　[第２希望]
        '-------------------------------------------------------------------------------

        '右  [第２希望]
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.下, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            Dim str曜 As String
            Dim str時間 As String

            If 種類12_第２希望曜日 = "" Then
                str曜 = "　　　"
            Else
                str曜 = 種類12_第２希望曜日
            End If
            If isNullDate(種類12_第２希望時間) Then
                str時間 = "     "
            Else
                str時間 = fc.d日付関係.時間HM(種類12_第２希望時間, False) & "　から"
            End If

            .Text1 = "第２希望：　" & str曜 & "  " & str時間
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = (50)
        End With
        '横線 コピー
        dataCel2 = dataCel
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With

        '-------------------------------------------------------------------------------
        '　[第３希望]
        '-------------------------------------------------------------------------------

        '右  [第３希望]
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.下, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            Dim str曜 As String
            Dim str時間 As String

            If 種類12_第３希望曜日 = "" Then
                str曜 = "　　　"
            Else
                str曜 = 種類12_第３希望曜日
            End If
            If isNullDate(種類12_第３希望時間) Then
                str時間 = "     "
            Else
                str時間 = fc.d日付関係.時間HM(種類12_第３希望時間, False) & "　から"
            End If

            .Text1 = "第３希望：　" & str曜 & "  " & str時間
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = (50)
        End With
        '横線 コピー
        dataCel2 = dataCel
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With

        '-------------------------------------------------------------------------------
        '　[連絡事項：]
        '-------------------------------------------------------------------------------

        '左  [連絡事項：]
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.下, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "連絡事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = left2
            .height = 40

            .width = 200
            .top += 50
        End With

        ' The remarks go through MakeSentence with 34 and vbCrLf. ReDim Preserve then fixes the
        ' upper bound at 4, so indexes 1 to 4 always exist: shorter text leaves the rest Nothing,
        ' and anything past index 4 is dropped. Only indexes 1 to 4 are printed.
        bun = m印刷処理.MakeSentence(備考, 34, vbCrLf, False)
        ReDim Preserve bun(4)

        '右項目１
        dataCel = dataCel.CellCopy(dataCel, pdList, en.印刷セル_コピー方向.右, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = bun(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        '横線 コピー
        dataCel2 = dataCel
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With



        '右
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.下, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = bun(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '横線 コピー
        dataCel2 = dataCel
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With

        '右
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.下, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = bun(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '横線 コピー
        dataCel2 = dataCel
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With

        '右
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.下, 1)
        With dataCel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = bun(4)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '横線 コピー
        dataCel2 = dataCel
        ' This last rule closes the section, and no cell is placed below it.
        dataCel = dataCel.CellCopy(dataCel2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With dataCel
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top += .height
            .height = 0
        End With

    End Sub


End Class
