' Builds the print layout for the service-use application section of form type 17 by adding
' c印刷_Cell objects to a caller-supplied list, reading the 種類17_ fields declared here plus 備考.
' printSyurui17 works down the page from a fixed top of 1100. Each row is a label cell, one or
' more value cells obtained through CellCopy, and a zero-height underline cell whose top is the
' row's top plus its height. The running variables bas, cur, preC and preC左 hold the current cell
' and the anchor for the next copy, so each step depends on the one before it and a block cannot
' be moved alone. Choice fields print as rows of ● and ○ marks chosen by exact string comparison.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class cデータ_サービス計画_サービス利用申込み
    Inherits cデータ_基本
    '2017/3から表示が変わったもののみ

    Public 種類17_依頼区分 As String
    ''' <summary>
    ''' Requested delivery dates; isNullDate decides whether each is printed, and an unset date
    ''' prints as fixed blank padding instead of a formatted date.
    ''' </summary>
    Public 種類17_希望納品日_第１希望日 As Date
    Public 種類17_希望納品日_第２希望日 As Date

    ''' <summary>
    ''' Requested times held as Date values; only the text from fc.d日付関係.時間HM is printed, followed
    ''' by 頃.
    ''' </summary>
    Public 種類17_希望納品日_第１希望時間 As Date
    Public 種類17_希望納品日_第２希望時間 As Date

    ''' <summary>
    ''' Four parallel 種目/月額/品名 sets, one per requested product block; each value is concatenated
    ''' after its label as stored, with no trimming or formatting.
    ''' </summary>
    Public 種類17_種目 As String
    ''' <summary>
    ''' Printed as the raw string in its own cell with no numeric conversion, so whatever text is
    ''' stored appears unchanged.
    ''' </summary>
    Public 種類17_月額 As String '数値で登録されるはず
    Public 種類17_品名 As String
    Public 種類17_種目2 As String
    Public 種類17_月額2 As String '数値で登録されるはず
    Public 種類17_品名2 As String
    Public 種類17_種目3 As String
    Public 種類17_月額3 As String '数値で登録されるはず
    Public 種類17_品名3 As String
    Public 種類17_種目4 As String
    Public 種類17_月額4 As String '数値で登録されるはず
    Public 種類17_品名4 As String

    ''' <summary>
    ''' Compared exactly against 戸建て, 高層住宅 and アパート; any other value, including empty, leaves all
    ''' three marks hollow, while the companion テキスト field is appended after the marks either way.
    ''' </summary>
    Public 種類17_自宅の状況 As String
    Public 種類17_自宅の状況_テキスト As String
    ''' <summary>
    ''' These three flags are matched against 有り and 無し only; any other value prints both options
    ''' hollow.
    ''' </summary>
    Public 種類17_玄関までの段差_有無 As String
    Public 種類17_エレベーター_有無 As String
    Public 種類17_周辺に狭い路地_有無 As String


    ''' <summary>
    ''' Adds the section's cells to pdList; nothing is returned. printWidth is the right edge that
    ''' underline cells are stretched to, so it must exceed the left positions used (30 and 90) or
    ''' those widths become zero or negative.
    ''' </summary>
    Private Sub printSyurui17(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        Dim preC As c印刷_Cell, preC左 As c印刷_Cell
        Dim strIn As String
        Dim strOut As String
        Const widthNo = 50 'セル番号の幅
        Const posiX = 30  'セルの左座標
        Const posiX2 = 90  'タイトルの左座標
        Const posiX3 = 280  'データ部の左座標
        Const posiX4 = 410  'データ部の左座標

        Const widthDate = 170
        ' Light gray fill for the full-width band behind the section heading.
        Dim lblColor As Color = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))

        ' Placeholder; it is replaced by the MakeSentence result before use and then resized to
        ' five elements.
        Dim 最終() As String = New String(0) {}
        '2017/7追加）
        Dim widthL As Integer = printWidth - posiX

        Dim bas As c印刷_Cell
        Dim cur As c印刷_Cell

        ' Fixed vertical origin; rows are placed either as offsets from this value or from the
        ' previous cell's top and height, so changing it shifts the whole section.
        Dim iTop As Integer = 1100
        '種類17_サービス利用申込み
        bas = New c印刷_Cell
        ' The band runs from x=30 with width printWidth - 30 and shares top 1100 and height 30
        ' with the heading cell added next, which starts further in at x=90.
        pdList.Add(bas)

        With bas
            .NoFrame = True
            .BackColor = lblColor
            .left = posiX
            .top = iTop
            .height = 30
            .width = widthL
        End With
        bas = New c印刷_Cell
        pdList.Add(bas)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = Color.FromArgb(CLng(254), CLng(254), CLng(254))
            .Text1 = "【利用申込内容】"
            .left = posiX2
            .top = iTop
            .height = 30
            .width = 300
        End With

        '依頼区分
        bas = New c印刷_Cell
        pdList.Add(bas)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "依頼区分："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = posiX2
            ' 70 below the origin gives top 1170, leaving a gap under the 30-high heading band
            ' that ends at 1130.
            .top = iTop + 70
            .height = 50
            .width = 320
        End With

        ' Kept as the anchor for this row's underline, since bas is about to be replaced by the
        ' value cell.
        preC左 = bas

        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Exact match picks which of the five options gets the filled ●; a value outside the
            ' five, including an empty or Nothing string, reaches the Else branch and prints every
            ' option hollow.
            If Me.種類17_依頼区分 = "新規" Then
                .Text1 = "●新規　○再レンタル　○追加　○変更　○解約"

            ElseIf Me.種類17_依頼区分 = "再レンタル" Then
                .Text1 = "○新規　●再レンタル　○追加　○変更　○解約"

            ElseIf Me.種類17_依頼区分 = "追加" Then
                .Text1 = "○新規　○再レンタル　●追加　○変更　○解約"

            ElseIf Me.種類17_依頼区分 = "変更" Then
                .Text1 = "○新規　○再レンタル　○追加　●変更　○解約"

            ElseIf Me.種類17_依頼区分 = "解約" Then
                .Text1 = "○新規　○再レンタル　○追加　○変更　●解約"

            Else
                .Text1 = "○新規　○再レンタル　○追加　○変更　○解約"

            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        ' Underline for the row, built from the label cell, moved to its bottom edge and given
        ' zero height; with top 1170 and height 50 carried over, the line lands at 1220, and width
        ' printWidth - .left runs it to the right edge.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Copied from the label, but its top is then set absolutely to iTop + 150 = 1250 rather
        ' than taken from the copy.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望曜日："
            .top = iTop + 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With

        preC左 = bas

        ' preC keeps this label cell for the underline below, because preC左 is reassigned to the
        ' 第１希望 cell before that underline is made.
        preC = bas

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.右, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            strIn = ""

            If Not isNullDate(Me.種類17_希望納品日_第１希望日) Then
                strIn = fc.d日付関係.和暦YMD(Me.種類17_希望納品日_第１希望日, False) + " から"
            Else
                strIn = "      　　　　"
            End If

            If isNullDate(Me.種類17_希望納品日_第１希望時間) Then
                strOut = "     "
            Else
                strOut = fc.d日付関係.時間HM(Me.種類17_希望納品日_第１希望時間, False) + " 頃"
            End If

            .Text1 = "第１希望：　" _
                   + strIn + "　" _
                   + strOut

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = 50
        End With

        ' The 第１希望 cell becomes the anchor for the 第２希望 row copied below it, which has no label
        ' cell of its own.
        preC左 = bas

        ' Anchored on preC, the 希望曜日 label, not on the value cell, so the underline starts at the
        ' label's left edge.
        bas = bas.CellCopy(preC, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Same construction as 第１希望, using the second date and time fields.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            strIn = ""
            If Not isNullDate(Me.種類17_希望納品日_第２希望日) Then
                strIn = fc.d日付関係.和暦YMD(Me.種類17_希望納品日_第２希望日, False) + " から"
            Else
                strIn = "      　　　　"
            End If
            If isNullDate(Me.種類17_希望納品日_第２希望時間) Then
                strOut = "     "
            Else
                strOut = fc.d日付関係.時間HM(Me.種類17_希望納品日_第２希望時間, False) + " 頃"
            End If

            .Text1 = "第２希望：　" _
                   + strIn + "　" _
                   + strOut

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = 50
        End With

        preC左 = bas

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With


        ' Each product block adds 20 to the top for a gap before its label row and resets left to
        ' posiX2, since the anchor it is copied from is the previous value cell.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望商品１："
            .left = posiX2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With

        ' The 種目 cell; the 月額 label and value are then copied to the right of it in turn through
        ' cur, leaving bas and preC左 on this cell for the underline and 品名 rows.
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "種目：" + Me.種類17_種目
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1100
        End With

        preC左 = bas
        ' The new cell assigned here is replaced by the CellCopy result on the next line, so cur
        ' ends up holding the copy.
        cur = New c印刷_Cell
        cur = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)
        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "月額："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
            .height = 50
        End With
        cur = cur.CellCopy(cur, pdList, en.印刷セル_コピー方向.右, 1)

        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = Me.種類17_月額
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        ' Unlike the row underlines elsewhere, this one sets left to posiX2 and width printWidth -
        ' posiX2, so it spans from the label column to the right edge although it is copied from
        ' the 種目 cell.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)

        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - posiX2
            .top = .top + .height
            .left = posiX2
            .height = 0
        End With

        ' 品名 is copied downward from the 種目 cell rather than from the 希望商品 label.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "品名：" + Me.種類17_品名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With
        ' The 品名 cell anchors both its underline and the next block's label row.
        preC左 = bas
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        ' Second product block; it repeats the first block's cell sequence with the 2 fields.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望商品２："
            .left = posiX2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
            .width = 320
        End With

        preC左 = bas
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "種目：" + Me.種類17_種目2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1100
        End With

        preC左 = bas
        cur = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)

        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "月額："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
            .height = 50
        End With

        cur = cur.CellCopy(cur, pdList, en.印刷セル_コピー方向.右, 1)

        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = Me.種類17_月額2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - posiX2
            .top = .top + .height
            .left = posiX2
            .height = 0
        End With

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "品名：" + Me.種類17_品名2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With
        preC左 = bas
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        ' Third product block, same sequence with the 3 fields.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望商品３："
            .left = posiX2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
            .width = 320
        End With

        preC左 = bas
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "種目：" + Me.種類17_種目3
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1100
        End With

        preC左 = bas
        cur = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)

        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "月額："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
            .height = 50
        End With

        cur = cur.CellCopy(cur, pdList, en.印刷セル_コピー方向.右, 1)

        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = Me.種類17_月額3
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - posiX2
            .top = .top + .height
            .left = posiX2
            .height = 0
        End With

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "品名：" + Me.種類17_品名3
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        preC左 = bas
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Fourth and last product block, using the 4 fields; the layout has room for exactly these
        ' four product sets.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望商品４："
            .left = posiX2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
            .width = 320
        End With

        preC左 = bas
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "種目：" + Me.種類17_種目4
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1100
        End With

        preC左 = bas
        cur = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)

        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "月額："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
            .height = 50
        End With

        cur = cur.CellCopy(cur, pdList, en.印刷セル_コピー方向.右, 1)

        With cur
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = Me.種類17_月額4
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - posiX2
            .top = .top + .height
            .left = posiX2
            .height = 0
        End With

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "品名：" + Me.種類17_品名4
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        preC左 = bas
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '種目4行　終わり

        '自宅周辺の状況
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "自宅周辺の状況："
            .left = posiX2
            .top = .top + 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
            .width = 320
        End With
        ' A single cell carries all three housing marks plus the free text.
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            ' The three checks are independent, and a single string can equal at most one option,
            ' so at most one mark is filled.
            If Me.種類17_自宅の状況 = "戸建て" Then
                strIn = "●戸建て　"
            Else
                strIn = "○戸建て　"
            End If

            If Me.種類17_自宅の状況 = "高層住宅" Then
                strIn = strIn & "●高層住宅　"
            Else
                strIn = strIn & "○高層住宅　"
            End If

            If Me.種類17_自宅の状況 = "アパート" Then
                strIn = strIn & "●アパート　"
            Else
                strIn = strIn & "○アパート　"
            End If
            .Text1 = "自宅：　" & strIn & "　　" & Me.種類17_自宅の状況_テキスト

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        preC左 = bas
        ' Both anchors point at the 自宅 value cell: preC左 for its underline, preC for the next row
        ' copied beneath it.
        preC = bas

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - posiX2
            .top = .top + .height
            .left = posiX2
            .height = 0
        End With

        ' The step and elevator flags share one cell, each with its own three-way check, and 無し is
        ' printed before 有り in both.
        bas = bas.CellCopy(preC, pdList, en.印刷セル_コピー方向.下, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If Me.種類17_玄関までの段差_有無 = "有り" Then
                strIn = "○無し　●有り　"
            ElseIf Me.種類17_玄関までの段差_有無 = "無し" Then
                strIn = "●無し　○有り　"
            Else
                strIn = "○無し　○有り　"
            End If
            If Me.種類17_エレベーター_有無 = "有り" Then
                strOut = "○無し　●有り　"
            ElseIf Me.種類17_エレベーター_有無 = "無し" Then
                strOut = "●無し　○有り　"
            Else
                strOut = "○無し　○有り　"
            End If

            .Text1 = "玄関までの段差： 　　" & strIn & "　エレベーター： " & strOut

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With

        preC左 = bas

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Same three-way mapping as the step and elevator flags.
            If Me.種類17_周辺に狭い路地_有無 = "有り" Then
                strIn = "○無し　●有り　"
            ElseIf Me.種類17_周辺に狭い路地_有無 = "無し" Then
                strIn = "●無し　○有り　"
            Else
                strIn = "○無し　○有り　"
            End If

            .Text1 = "自宅周辺に狭い路地： " & strIn
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With
        preC左 = bas
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '以下、備考
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        ' The remarks label is placed 50 below the copied position with height 40.
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "備考："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posiX2
            .height = 40
            .width = 200
            .top = .top + 50
        End With

        最終 = m印刷処理.MakeSentence(Me.備考, 34, vbCrLf, False)

        ' ReDim Preserve keeps the existing elements and pads up to index 4 with Nothing, so 最終(1)
        ' through 最終(4) can be read even when fewer lines come back; elements past index 4 are
        ' dropped, and only indices 1 to 4 are printed.
        ReDim Preserve 最終(4)

        ' The first remark line goes to the right of the 備考 label; the next three are copied
        ' downward from it, each followed by its own underline.
        bas = bas.CellCopy(bas, pdList, en.印刷セル_コピー方向.右, 1)
        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = 最終(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        preC左 = bas
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Second remark line.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = 最終(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        preC左 = bas
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Third remark line.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = 最終(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        preC左 = bas
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Fourth remark line; the underline after it is the last cell the method adds.
        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.下, 1)

        With bas
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = 最終(4)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        preC左 = bas

        bas = bas.CellCopy(preC左, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bas
            .AttrLine = True
            .FrameBold = fc.印刷.枠太種類.下
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
    End Sub

End Class
